' Loads, edits and saves the current customer's dialler settings, which are kept as one row per
' CustomerID in tblD8_D16Dialler. On load the page fits control visibility, group layout and
' phone-number length to the product model and version in Globals.cCustomer. It then fills the
' combo boxes, copies the row into the controls and paints red the captions of options flagged in
' CheckData.OptionsChanged. Key filters block unwanted characters as they are typed, and
' Validating handlers check each edit against the text saved when the box was entered. Every
' Validated event marks the page dirty, and SaveFormData then writes all controls back in one
' UPDATE and clears that flag.
Imports System.ComponentModel

Public Class pageD8_D16Dialler
    ''' <summary>
    ''' Used only for CreateRecordIfNotExisting. The SELECT and UPDATE statements spell the table
    ''' name out, so renaming the table means changing all three places.
    ''' </summary>
    Private Const PageTable As String = "tblD8_D16Dialler"
    ' data has been changed by the user
    Private blnDataChanged As Boolean
    ''' <summary>
    ''' Set at the start of Load and never cleared. RefreshFormData does nothing until it is True,
    ''' so an outside call made before the page has loaded cannot read into unprepared controls.
    ''' </summary>
    Private blnFormLoaded As Boolean

    ''' <summary>
    ''' Shared by all ten validated text boxes. Only one box has focus at a time, so it holds the
    ''' text of the box now being edited, captured on Enter and handed to the CheckData validators
    ''' for reverting.
    ''' </summary>
    Private strOriginalText As String

    ''' <summary>
    ''' The order here matters: the model and version rules adjust the controls first, then the
    ''' combo items are added, then the row is loaded and finally changed options are coloured.
    ''' </summary>
    Private Sub pageD8_D16Dialler_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        blnFormLoaded = True
        ' For ProductModels.D16xCBus the version does not matter. Line Fail Aux 2 and remote
        ' status reporting are disabled and relabelled, and Answer 1st Call is shown.
        If Globals.cCustomer.ProductModel = LorroTix.ProductModels.D16xCBus Then
            chkDiallerEnableLineFailAux2.Enabled = False
            chkDiallerEnableLineFailAux2.Text = "P89E6E:"
            chkDiallerEnableAnswer1stCall.Visible = True
            chkDiallerEnableRemoteStatusReporting.Enabled = False
            chkDiallerEnableRemoteStatusReporting.Text = "90E6E:"
        Else
            ' This check exists only for models other than ProductModels.D16xCBus, so on that
            ' model the test report clock box keeps its designer visibility.
            If Globals.cCustomer.Version < 46 Then
                chkDiallerTestReportClock.Visible = False
            End If
            ' Below version 50 Line Fail Aux 2 is shown and enabled, and Answer 1st Call is
            ' disabled. From version 50 on, the two boxes swap roles.
            If Globals.cCustomer.Version < 50 Then
                chkDiallerEnableLineFailAux2.Visible = True
                chkDiallerEnableLineFailAux2.Enabled = True
                chkDiallerEnableLineFailAux2.Text = "P89E6E: P89E6E: Line Fail Aux 2"
                chkDiallerEnableAnswer1stCall.Enabled = False
                chkDiallerEnableAnswer1stCall.Text = "90E2E:"
            Else
                chkDiallerEnableLineFailAux2.Enabled = False
                chkDiallerEnableLineFailAux2.Text = "P89E6E:"
                chkDiallerEnableAnswer1stCall.Visible = True
            End If
        End If

        ' Two fixed layouts. If the reduce-tone boxes are hidden, group P87E shrinks to 224x98
        ' beside the other groups, and the three groups below move up to y=258. Otherwise P87E
        ' widens to 472x143 at y=246, and they move down to y=400 to make room.
        If (Globals.cCustomer.ProductModel = LorroTix.ProductModels.D16xCBus) OrElse (Globals.cCustomer.Version < 80) Then
            grpP87E.Size = New Size(224, 98)
            grpP87E.Location = New Point(512, 138)
            chkDiallerReduceToneDialling.Visible = False
            chkDiallerReduceToneSendingMessage.Visible = False
            chkDiallerReduceToneModem.Visible = False
            grpP88E.Location = New Point(17, 258)
            grpP89E.Location = New Point(265, 258)
            grpRemoteAccess.Location = New Point(513, 258)
        Else
            grpP87E.Size = New Size(472, 143)
            grpP87E.Location = New Point(17, 246)
            chkDiallerReduceToneDialling.Visible = True
            chkDiallerReduceToneSendingMessage.Visible = True
            chkDiallerReduceToneModem.Visible = True
            grpP88E.Location = New Point(17, 400)
            grpP89E.Location = New Point(265, 400)
            grpRemoteAccess.Location = New Point(513, 400)
        End If

        ' maximum length of these fields changed with version 13 and then with version 55:
        Dim maxLength As Integer
        ' For example, a ProductModels.D16xCBus customer on version 12 gets 16 and one on version
        ' 13 gets 30. Any other model on version 54 gets 16 and one on version 55 gets 30.
        ' txtDiallerPhoneNo_Validating repeats these rules, so the two places must change
        ' together.
        If Globals.cCustomer.ProductModel = LorroTix.ProductModels.D16xCBus Then
            If Globals.cCustomer.Version < 13 Then
                maxLength = 16
            Else
                maxLength = 30
            End If
        Else
            If Globals.cCustomer.Version < 55 Then
                maxLength = 16
            Else
                maxLength = 30
            End If
        End If
        ' In WinForms, MaxLength limits only what the user types, not Text set from code. A longer
        ' stored number still shows in full when RefreshFormData loads it.
        txtDiallerCallBackPhoneNo.MaxLength = maxLength
        txtDiallerFollowMePhoneNo.MaxLength = maxLength
        txtDiallerPrimaryPhoneNo.MaxLength = maxLength
        txtDiallerSecondaryPhoneNo.MaxLength = maxLength
        txtDiallerTestCallsPhoneNo.MaxLength = maxLength

        ' The items must exist before RefreshFormData, because FindComboItem selects a stored
        ' value from among them. CheckChanges comes last and only recolours captions.
        FillComboBoxes()
        RefreshFormData()
        CheckChanges()
    End Sub

    Public Sub SaveFormData()
        ' Validate runs validation on the control that still has focus. Its Validated event can
        ' then set blnDataChanged before the flag is tested, so the last edit is not lost.
        Me.Validate()
        If blnDataChanged Then
            ' UpdateDatabase reports a failed write only with a message box and returns nothing,
            ' so the flag below is cleared whether or not the row was written.
            UpdateDatabase()
        End If

        ' reset this flag after acting upon it
        blnDataChanged = False
    End Sub

    ''' <summary>
    ''' Adds fixed items whose numbers are the values stored in the three columns and matched by
    ''' FindComboItem. Within each box the values are distinct powers of two (1, 2, 4, 8 and 1, 2, 4
    ''' and 1, 2, 8, 32). Load calls this once, and a second call would add duplicate items.
    ''' </summary>
    Private Sub FillComboBoxes()
        cboDiallerZoneRestoral.Items.Add(New ListItemNumeric(mdlMain.LocRM.GetString("Immediately"), 1))
        cboDiallerZoneRestoral.Items.Add(New ListItemNumeric(mdlMain.LocRM.GetString("SirenTime"), 2))
        cboDiallerZoneRestoral.Items.Add(New ListItemNumeric(mdlMain.LocRM.GetString("OpeningAndZoneResealed"), 4))
        cboDiallerZoneRestoral.Items.Add(New ListItemNumeric(mdlMain.LocRM.GetString("Opening"), 8))

        cboDiallerDiallingMethod.Items.Add(New ListItemNumeric(mdlMain.LocRM.GetString("Automatic"), 1))
        cboDiallerDiallingMethod.Items.Add(New ListItemNumeric(mdlMain.LocRM.GetString("Decadic"), 2))
        cboDiallerDiallingMethod.Items.Add(New ListItemNumeric(mdlMain.LocRM.GetString("DTMF"), 4))

        cboDiallerReportingFormat.Items.Add(New ListItemNumeric(mdlMain.LocRM.GetString("DisableDialler"), 1))
        cboDiallerReportingFormat.Items.Add(New ListItemNumeric(mdlMain.LocRM.GetString("ContactIDFormat"), 2))
        cboDiallerReportingFormat.Items.Add(New ListItemNumeric(mdlMain.LocRM.GetString("AudiblePulseFormat"), 8))
        cboDiallerReportingFormat.Items.Add(New ListItemNumeric(mdlMain.LocRM.GetString("ContactIDAndAudiblePulseFormat"), 32))
    End Sub

    ''' <summary>
    ''' Reloads every control from the customer's row. It ends with blnDataChanged False, so values
    ''' shown after a refresh count as unsaved edits only once a control raises Validated again.
    ''' </summary>
    Public Sub RefreshFormData()
        If blnFormLoaded Then
            Dim strSQL As String
            Dim ds As New DataTable
            Dim strCustID As String

            strCustID = Globals.cCustomer.CustomerID.ToString
            ' Makes sure a row exists for this customer, so that a successful fill below can read
            ' Rows(0) without checking the row count.
            clsDatabase.CreateRecordIfNotExisting(PageTable, strCustID)
            strSQL = "SELECT * from tblD8_D16Dialler WHERE CustomerID = " & strCustID

            ' A False result means the query failed. The controls keep whatever they held before,
            ' and only a message box is shown.
            If clsDatabase.FillDataTable(ds, strSQL) Then
                Try
                    ' The reads run in order, so an exception partway through leaves earlier
                    ' controls updated and later ones unchanged.
                    With ds.Rows(0)
                        txtDiallerFollowMePhoneNo.Text = .Item("DiallerFollowMePhoneNo").ToString
                        txtDiallerPrimaryPhoneNo.Text = .Item("DiallerPrimaryPhoneNo").ToString
                        txtDiallerSecondaryPhoneNo.Text = .Item("DiallerSecondaryPhoneNo").ToString
                        txtDiallerTestCallsPhoneNo.Text = .Item("DiallerTestCallsPhoneNo").ToString
                        txtDiallerCallBackPhoneNo.Text = .Item("DiallerCallBackPhoneNo").ToString
                        txtDiallerAccountNumber1.Text = .Item("DiallerAccountNumber1").ToString
                        txtDiallerAccountNumber2.Text = .Item("DiallerAccountNumber2").ToString
                        txtDiallerRequiredRings.Text = .Item("DiallerRequiredRings").ToString
                        txtDiallerTestCallInterval.Text = .Item("DiallerTestCallInterval").ToString
                        txtDiallerTimeBeforeNextTestCall.Text = .Item("DiallerTimeBeforeNextTestCall").ToString
                        ' CInt and CBool throw on a DBNull column, and control passes to the Catch
                        ' below. FindComboItem receives the stored number and looks for the
                        ' matching item value added in FillComboBoxes.
                        mdlMain.FindComboItem(cboDiallerZoneRestoral, CInt(.Item("DiallerZoneRestoral")))
                        mdlMain.FindComboItem(cboDiallerDiallingMethod, CInt(.Item("DiallerDiallingMethod")))
                        mdlMain.FindComboItem(cboDiallerReportingFormat, CInt(.Item("DiallerReportingFormat")))

                        chkDiallerTestCallEnabled.Checked = CBool(.Item("DiallerTestCallEnabled"))
                        chkDiallerEnableRemoteUDload.Checked = CBool(.Item("DiallerEnableRemoteUDload"))
                        chkDiallerEnableAnswer1stCall.Checked = CBool(.Item("DiallerEnableAnswer1stCall"))
                        chkDiallerEnableRemoteArming.Checked = CBool(.Item("DiallerEnableRemoteArming"))
                        chkDiallerEnableRemoteDisarming.Checked = CBool(.Item("DiallerEnableRemoteDisarming"))
                        chkDiallerEnableRemoteOutputControl.Checked = CBool(.Item("DiallerEnableRemoteOutputControl"))
                        chkDiallerEnableRemoteStatusReporting.Checked = CBool(.Item("DiallerEnableRemoteStatusReporting"))
                        chkDiallerEnableRemoteEventReporting.Checked = CBool(.Item("DiallerEnableRemoteEventReporting"))
                        chkDiallerEnableRemoteCallBack.Checked = CBool(.Item("DiallerEnableRemoteCallBack"))
                        chkDiallerDialAlternativeNumber.Checked = CBool(.Item("DiallerDialAlternativeNumber"))
                        chkDiallerDialWithDialTone.Checked = CBool(.Item("DiallerDialWithDialTone"))
                        chkDiallerDial4Attempts.Checked = CBool(.Item("DiallerDial4Attempts"))
                        chkDiallerReportArea1OpenClose.Checked = CBool(.Item("DiallerReportArea1OpenClose"))
                        chkDiallerReportArea2OpenClose.Checked = CBool(.Item("DiallerReportArea2OpenClose"))
                        chkDialler2secSirenOnKissoff.Checked = CBool(.Item("Dialler2secSirenOnKissoff"))
                        chkDialler2secStrobeOnKissoff.Checked = CBool(.Item("Dialler2secStrobeOnKissoff"))
                        chkDiallerReportForcedOpening.Checked = CBool(.Item("DiallerReportForcedOpening"))
                        chkDiallerReportDelayClosing.Checked = CBool(.Item("DiallerReportDelayClosing"))
                        chkDiallerReportManualExclude.Checked = CBool(.Item("DiallerReportManualExclude"))
                        chkDiallerReportAutoExclude.Checked = CBool(.Item("DiallerReportAutoExclude"))
                        chkDiallerReportDelayedMainsFail.Checked = CBool(.Item("DiallerReportDelayedMainsFail"))
                        chkDiallerListenIn.Checked = CBool(.Item("DiallerListenIn"))
                        chkDiallerEnableSwingerShutdown.Checked = CBool(.Item("DiallerEnableSwingerShutdown"))
                        chkDiallerEnableLineFaultMonitor.Checked = CBool(.Item("DiallerEnableLineFaultMonitor"))
                        chkDiallerEnableLineFailAux2.Checked = CBool(.Item("DiallerEnableLineFailAux2"))
                        chkDiallerTestReportClock.Checked = CBool(.Item("DiallerTestReportClock"))

                        ' The three reduce-tone columns are read, saved and coloured only from
                        ' version 80. Below that their boxes stay hidden and keep their designer
                        ' state.
                        If Globals.cCustomer.Version >= 80 Then
                            chkDiallerReduceToneDialling.Checked = CBool(.Item("DiallerReduceToneDialling"))
                            chkDiallerReduceToneSendingMessage.Checked = CBool(.Item("DiallerReduceToneSendingMessage"))
                            chkDiallerReduceToneModem.Checked = CBool(.Item("DiallerReduceToneModem"))
                        End If
                    End With
                Catch ex As Exception
                    ' Any read or conversion error is shown with its message and not rethrown, so
                    ' Load goes on to CheckChanges.
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
                End Try
            Else
                MessageBox.Show("Error Loading Data", "Database Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            ' Runs on success and on both failure paths, so a failed load never leaves the page
            ' marked dirty.
            blnDataChanged = False
        End If
    End Sub

    ''' <summary>
    ''' Builds a single UPDATE for the current CustomerID from every control. Text columns have each
    ''' single quote doubled, for example O'Neil becomes O''Neil. The three numeric boxes are
    ''' inserted raw, so they depend on the key filters and validators to contain digits only.
    ''' </summary>
    Private Sub UpdateDatabase()
        Dim strSQL As String

        ' Boolean.ToString writes the literals True and False into the SQL. A combo box with no
        ' selection leaves its column as stored.
        strSQL = "UPDATE tblD8_D16Dialler SET " & _
        "DiallerFollowMePhoneNo = '" & txtDiallerFollowMePhoneNo.Text.Replace("'", "''") & "', " & _
        "DiallerPrimaryPhoneNo = '" & txtDiallerPrimaryPhoneNo.Text.Replace("'", "''") & "', " & _
        "DiallerSecondaryPhoneNo = '" & txtDiallerSecondaryPhoneNo.Text.Replace("'", "''") & "', " & _
        "DiallerTestCallsPhoneNo = '" & txtDiallerTestCallsPhoneNo.Text.Replace("'", "''") & "', " & _
        "DiallerCallBackPhoneNo = '" & txtDiallerCallBackPhoneNo.Text.Replace("'", "''") & "', " & _
        "DiallerAccountNumber1 = '" & txtDiallerAccountNumber1.Text.Replace("'", "''") & "', " & _
        "DiallerAccountNumber2 = '" & txtDiallerAccountNumber2.Text.Replace("'", "''") & "', " & _
        "DiallerRequiredRings = " & txtDiallerRequiredRings.Text & ", " & _
        "DiallerTestCallInterval = " & txtDiallerTestCallInterval.Text & ", " & _
        "DiallerTimeBeforeNextTestCall = " & txtDiallerTimeBeforeNextTestCall.Text & ", " & _
        ComboFragment("DiallerZoneRestoral", cboDiallerZoneRestoral) & _
        ComboFragment("DiallerDiallingMethod", cboDiallerDiallingMethod) & _
        ComboFragment("DiallerReportingFormat", cboDiallerReportingFormat) & _
        "DiallerTestCallEnabled = " & chkDiallerTestCallEnabled.Checked.ToString & ", " & _
        "DiallerEnableRemoteUDload = " & chkDiallerEnableRemoteUDload.Checked.ToString & ", " & _
        "DiallerEnableAnswer1stCall = " & chkDiallerEnableAnswer1stCall.Checked.ToString & ", " & _
        "DiallerEnableRemoteArming = " & chkDiallerEnableRemoteArming.Checked.ToString & ", " & _
        "DiallerEnableRemoteDisarming = " & chkDiallerEnableRemoteDisarming.Checked.ToString & ", " & _
        "DiallerEnableRemoteOutputControl = " & chkDiallerEnableRemoteOutputControl.Checked.ToString & ", " & _
        "DiallerEnableRemoteStatusReporting = " & chkDiallerEnableRemoteStatusReporting.Checked.ToString & ", " & _
        "DiallerEnableRemoteEventReporting = " & chkDiallerEnableRemoteEventReporting.Checked.ToString & ", " & _
        "DiallerEnableRemoteCallBack = " & chkDiallerEnableRemoteCallBack.Checked.ToString & ", " & _
        "DiallerDialAlternativeNumber = " & chkDiallerDialAlternativeNumber.Checked.ToString & ", " & _
        "DiallerDialWithDialTone = " & chkDiallerDialWithDialTone.Checked.ToString & ", " & _
        "DiallerDial4Attempts = " & chkDiallerDial4Attempts.Checked.ToString & ", " & _
        "DiallerReportArea1OpenClose = " & chkDiallerReportArea1OpenClose.Checked.ToString & ", " & _
        "DiallerReportArea2OpenClose = " & chkDiallerReportArea2OpenClose.Checked.ToString & ", " & _
        "Dialler2secSirenOnKissoff = " & chkDialler2secSirenOnKissoff.Checked.ToString & ", " & _
        "Dialler2secStrobeOnKissoff = " & chkDialler2secStrobeOnKissoff.Checked.ToString & ", " & _
        "DiallerReportForcedOpening = " & chkDiallerReportForcedOpening.Checked.ToString & ", " & _
        "DiallerReportDelayClosing = " & chkDiallerReportDelayClosing.Checked.ToString & ", " & _
        "DiallerReportManualExclude = " & chkDiallerReportManualExclude.Checked.ToString & ", " & _
        "DiallerReportAutoExclude = " & chkDiallerReportAutoExclude.Checked.ToString & ", " & _
        "DiallerReportDelayedMainsFail = " & chkDiallerReportDelayedMainsFail.Checked.ToString & ", " & _
        "DiallerListenIn = " & chkDiallerListenIn.Checked.ToString & ", " & _
        "DiallerEnableSwingerShutdown = " & chkDiallerEnableSwingerShutdown.Checked.ToString & ", " & _
        "DiallerEnableLineFaultMonitor = " & chkDiallerEnableLineFaultMonitor.Checked.ToString & ", " & _
        "DiallerEnableLineFailAux2 = " & chkDiallerEnableLineFailAux2.Checked.ToString & ", " & _
        "DiallerTestReportClock = " & chkDiallerTestReportClock.Checked.ToString & ", "

        'sql statements for new settings introduced in version 8.0
        If Globals.cCustomer.Version >= 80 Then
            ' Every fragment ends with ", " whether or not this block is added. The Substring
            ' below cuts the last two characters, for example turning "DiallerReduceToneModem =
            ' False, " into "DiallerReduceToneModem = False", before the WHERE clause is appended.
            strSQL = strSQL & _
        "DiallerReduceToneDialling = " & chkDiallerReduceToneDialling.Checked.ToString & ", " & _
        "DiallerReduceToneSendingMessage = " & chkDiallerReduceToneSendingMessage.Checked.ToString & ", " & _
        "DiallerReduceToneModem = " & chkDiallerReduceToneModem.Checked.ToString & ", "
        End If

        ' remove final comma and add filter
        strSQL = strSQL.Substring(0, strSQL.Length - 2) & " WHERE CustomerID = " & Globals.cCustomer.CustomerID.ToString

        If Not clsDatabase.ExecuteSQLUpdateStatement(strSQL) Then
            MsgBox("Update Failed.", MsgBoxStyle.Critical, "Update")
        End If
    End Sub

    ''' <summary>
    ''' Fetches CheckData.OptionsChanged and turns red the caption of each option whose flag is set,
    ''' which is the label for text and combo fields and the check box itself otherwise. Each
    ''' control has its own fixed array index. Nothing here resets a colour to its default, so
    ''' calling it again can only add red.
    ''' </summary>
    Private Sub CheckChanges()
        Dim blnArr() As Boolean = CheckData.OptionsChanged

        ' Index groups used here: 471 to 475 for the phone numbers, 495 to 499 for the account,
        ' ring and test-call boxes, 501 to 503 for the combos, and 563 to 593 for the check boxes.
        ' Indices 574 and 592 are not read.
        If blnArr(471) Then
            Me.lblDiallerFollowMePhoneNo.ForeColor = Color.Red
        End If
        If blnArr(472) Then
            Me.lblDiallerPrimaryPhoneNo.ForeColor = Color.Red
        End If
        If blnArr(473) Then
            Me.lblDiallerSecondaryPhoneNo.ForeColor = Color.Red
        End If
        If blnArr(474) Then
            Me.lblDiallerTestCallsPhoneNo.ForeColor = Color.Red
        End If
        If blnArr(475) Then
            Me.lblDiallerCallBackPhoneNo.ForeColor = Color.Red
        End If

        If blnArr(495) Then
            Me.lblDiallerAccountNumber1.ForeColor = Color.Red
        End If
        If blnArr(496) Then
            Me.lblDiallerAccountNumber2.ForeColor = Color.Red
        End If

        If blnArr(497) Then
            Me.lblDiallerRequiredRings.ForeColor = Color.Red
        End If
        If blnArr(498) Then
            Me.lblDiallerTestCallInterval.ForeColor = Color.Red
        End If
        If blnArr(499) Then
            Me.lblDiallerTimeBeforeNextTestCall.ForeColor = Color.Red
        End If

        ' combo boxes
        If blnArr(501) Then
            Me.lblDiallerZoneRestoral.ForeColor = Color.Red
        End If
        If blnArr(502) Then
            Me.lblDiallerDiallingMethod.ForeColor = Color.Red
        End If
        If blnArr(503) Then
            Me.lblDiallerReportingFormat.ForeColor = Color.Red
        End If

        ' checkboxes
        If blnArr(563) Then
            Me.chkDiallerTestCallEnabled.ForeColor = Color.Red
        End If
        If blnArr(564) Then
            Me.chkDiallerEnableRemoteUDload.ForeColor = Color.Red
        End If
        If blnArr(565) Then
            Me.chkDiallerEnableAnswer1stCall.ForeColor = Color.Red
        End If
        If blnArr(566) Then
            Me.chkDiallerEnableRemoteArming.ForeColor = Color.Red
        End If
        If blnArr(567) Then
            Me.chkDiallerEnableRemoteDisarming.ForeColor = Color.Red
        End If
        If blnArr(568) Then
            Me.chkDiallerEnableRemoteOutputControl.ForeColor = Color.Red
        End If
        If blnArr(569) Then
            Me.chkDiallerEnableRemoteStatusReporting.ForeColor = Color.Red
        End If
        If blnArr(570) Then
            Me.chkDiallerEnableRemoteEventReporting.ForeColor = Color.Red
        End If
        If blnArr(571) Then
            Me.chkDiallerEnableRemoteCallBack.ForeColor = Color.Red
        End If
        If blnArr(572) Then
            Me.chkDiallerDialAlternativeNumber.ForeColor = Color.Red
        End If
        If blnArr(573) Then
            Me.chkDiallerDialWithDialTone.ForeColor = Color.Red
        End If
        If blnArr(575) Then
            Me.chkDiallerDial4Attempts.ForeColor = Color.Red
        End If
        If blnArr(579) Then
            Me.chkDiallerReportArea1OpenClose.ForeColor = Color.Red
        End If
        If blnArr(580) Then
            Me.chkDiallerReportArea2OpenClose.ForeColor = Color.Red
        End If
        If blnArr(581) Then
            Me.chkDialler2secSirenOnKissoff.ForeColor = Color.Red
        End If
        If blnArr(582) Then
            Me.chkDialler2secStrobeOnKissoff.ForeColor = Color.Red
        End If
        If blnArr(583) Then
            Me.chkDiallerReportForcedOpening.ForeColor = Color.Red
        End If
        If blnArr(584) Then
            Me.chkDiallerReportDelayClosing.ForeColor = Color.Red
        End If
        If blnArr(585) Then
            Me.chkDiallerReportManualExclude.ForeColor = Color.Red
        End If
        If blnArr(586) Then
            Me.chkDiallerReportAutoExclude.ForeColor = Color.Red
        End If
        If blnArr(587) Then
            Me.chkDiallerReportDelayedMainsFail.ForeColor = Color.Red
        End If
        If blnArr(588) Then
            Me.chkDiallerListenIn.ForeColor = Color.Red
        End If
        If blnArr(589) Then
            Me.chkDiallerEnableSwingerShutdown.ForeColor = Color.Red
        End If
        If blnArr(590) Then
            Me.chkDiallerEnableLineFaultMonitor.ForeColor = Color.Red
        End If
        If blnArr(591) Then
            Me.chkDiallerEnableLineFailAux2.ForeColor = Color.Red
        End If
        If blnArr(593) Then
            Me.chkDiallerTestReportClock.ForeColor = Color.Red
        End If

        ' Indices 576 to 578 are checked only from version 80, the same versions in which their
        ' boxes are shown and saved.
        If Globals.cCustomer.Version >= 80 Then
            If blnArr(576) Then
                Me.chkDiallerReduceToneDialling.ForeColor = Color.Red
            End If
            If blnArr(577) Then
                Me.chkDiallerReduceToneSendingMessage.ForeColor = Color.Red
            End If
            If blnArr(578) Then
                Me.chkDiallerReduceToneModem.ForeColor = Color.Red
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves the original entered text to allow for reverting to the original
    ''' value when invalid characters or values are identified.
    ''' </summary>
    Private Sub EnterTextBoxToBeValidated(sender As Object, e As EventArgs) Handles txtDiallerTimeBeforeNextTestCall.Enter, txtDiallerTestCallInterval.Enter, txtDiallerRequiredRings.Enter, txtDiallerAccountNumber2.Enter, txtDiallerAccountNumber1.Enter, txtDiallerCallBackPhoneNo.Enter, txtDiallerTestCallsPhoneNo.Enter, txtDiallerSecondaryPhoneNo.Enter, txtDiallerPrimaryPhoneNo.Enter, txtDiallerFollowMePhoneNo.Enter
        ' Runs before any edit in the box, so the saved text is the value the validators can
        ' restore if the new input is rejected.
        strOriginalText = DirectCast(sender, TextBox).Text
    End Sub

    ''' <summary>
    ''' Filters typed characters in the three count boxes, so each box can hold only digits.
    ''' </summary>
    Private Sub NumericTextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDiallerRequiredRings.KeyPress, txtDiallerTestCallInterval.KeyPress, txtDiallerTimeBeforeNextTestCall.KeyPress
        ' With Like, the pattern "#" matches exactly one digit character.
        If Not e.KeyChar Like "#" Then
            ' Characters below a space, such as backspace, pass through unhandled so editing keys
            ' keep working. Only printable non-matching characters are suppressed.
            If e.KeyChar >= " "c Then
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Allows digits and the letters B to F in either case. A, every other letter and punctuation
    ''' are swallowed.
    ''' </summary>
    Private Sub ClientAccount_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDiallerAccountNumber1.KeyPress, txtDiallerAccountNumber2.KeyPress
        If Not e.KeyChar Like "[0-9B-Fb-f]" Then
            If e.KeyChar >= " "c Then
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Allows digits, '*', '#' and '-'. The hyphen is last inside the brackets, so Like treats it
    ''' as a literal character rather than a range.
    ''' </summary>
    Private Sub PhoneNumber_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDiallerPrimaryPhoneNo.KeyPress, txtDiallerSecondaryPhoneNo.KeyPress, txtDiallerTestCallsPhoneNo.KeyPress, txtDiallerCallBackPhoneNo.KeyPress, txtDiallerFollowMePhoneNo.KeyPress
        If Not e.KeyChar Like "[0-9*#-]" Then
            If e.KeyChar >= " "c Then
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fires whenever one of these controls loses focus after passing validation, whether or not
    ''' its value changed. Merely tabbing through a field therefore marks the page dirty, and
    ''' SaveFormData will write the whole row.
    ''' </summary>
    Private Sub ControlValidated(sender As Object, e As EventArgs) Handles txtDiallerPrimaryPhoneNo.Validated, txtDiallerSecondaryPhoneNo.Validated, txtDiallerTestCallsPhoneNo.Validated, txtDiallerCallBackPhoneNo.Validated, txtDiallerFollowMePhoneNo.Validated, txtDiallerAccountNumber2.Validated, txtDiallerAccountNumber1.Validated, txtDiallerRequiredRings.Validated, txtDiallerTestCallInterval.Validated, txtDiallerTimeBeforeNextTestCall.Validated, chkDiallerTestCallEnabled.Validated, chkDiallerEnableRemoteUDload.Validated, chkDiallerEnableAnswer1stCall.Validated, chkDiallerEnableRemoteArming.Validated, chkDiallerEnableRemoteDisarming.Validated, chkDiallerEnableRemoteOutputControl.Validated, chkDiallerEnableRemoteStatusReporting.Validated, chkDiallerEnableRemoteEventReporting.Validated, chkDiallerEnableRemoteCallBack.Validated, cboDiallerReportingFormat.Validated, cboDiallerDiallingMethod.Validated, cboDiallerZoneRestoral.Validated, chkDiallerDialAlternativeNumber.Validated, chkDiallerDialWithDialTone.Validated, chkDiallerDial4Attempts.Validated, chkDiallerReportArea1OpenClose.Validated, chkDiallerReportArea2OpenClose.Validated, chkDiallerReportDelayClosing.Validated, chkDiallerReportForcedOpening.Validated, chkDialler2secSirenOnKissoff.Validated, chkDialler2secStrobeOnKissoff.Validated, chkDiallerReportManualExclude.Validated, chkDiallerReportAutoExclude.Validated, chkDiallerReportDelayedMainsFail.Validated, chkDiallerListenIn.Validated, chkDiallerEnableSwingerShutdown.Validated, chkDiallerEnableLineFaultMonitor.Validated, chkDiallerEnableLineFailAux2.Validated, chkDiallerTestReportClock.Validated, chkDiallerReduceToneModem.Validated, chkDiallerReduceToneDialling.Validated, chkDiallerReduceToneSendingMessage.Validated
        blnDataChanged = True
    End Sub

    Private Sub txtDiallerAccountNumbers_Validating(sender As Object, e As CancelEventArgs) Handles txtDiallerAccountNumber1.Validating, txtDiallerAccountNumber2.Validating
        ' Cancelling keeps focus on the box, and its Validated event is not raised. An invalid
        ' account number therefore does not by itself set blnDataChanged. The 4 and True arguments
        ' and strOriginalText are passed through to CheckData.ValidateClientAccountNumber.
        If Not CheckData.ValidateClientAccountNumber(CType(sender, TextBox), 4, True, strOriginalText) Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Recomputes the same length limit as Load, for example 16 for a model other than
    ''' ProductModels.D16xCBus on version 54, and gives it with the saved original text to
    ''' CheckData.ValidatePhoneNumber.
    ''' </summary>
    Private Sub txtDiallerPhoneNo_Validating(sender As Object, e As CancelEventArgs) Handles txtDiallerPrimaryPhoneNo.Validating, txtDiallerSecondaryPhoneNo.Validating, txtDiallerTestCallsPhoneNo.Validating, txtDiallerCallBackPhoneNo.Validating, txtDiallerFollowMePhoneNo.Validating
        Dim maxLength As Integer
        If Globals.cCustomer.ProductModel = LorroTix.ProductModels.D16xCBus Then
            If Globals.cCustomer.Version < 13 Then
                maxLength = 16
            Else
                maxLength = 30
            End If
        Else
            If Globals.cCustomer.Version < 55 Then
                maxLength = 16
            Else
                maxLength = 30
            End If
        End If

        If Not CheckData.ValidatePhoneNumber(CType(sender, TextBox), maxLength, strOriginalText) Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Both test-call boxes share the range 0 to 99 and one localised range message. A failed check
    ''' cancels, which holds focus in the box.
    ''' </summary>
    Private Sub txtDiallerTestCall_Validating(sender As Object, e As CancelEventArgs) Handles txtDiallerTestCallInterval.Validating, txtDiallerTimeBeforeNextTestCall.Validating
        ' validate the test call interval
        If Not CheckData.ValidateNumber(CType(sender, TextBox), 0, 99, mdlMain.LocRM.GetString("D8_TestCallValueRange"), strOriginalText) Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Required rings must be between 1 and 24. Unlike the test-call boxes, zero is rejected. On
    ''' failure focus stays in the box.
    ''' </summary>
    Private Sub txtDiallerRequiredRings_Validating(sender As Object, e As CancelEventArgs) Handles txtDiallerRequiredRings.Validating
        ' validate the required number of rings before answer
        If Not CheckData.ValidateNumber(CType(sender, TextBox), 1, 24, mdlMain.LocRM.GetString("D8_RingBeforeAnswerRange"), strOriginalText) Then
            e.Cancel = True
        End If
    End Sub

End Class
