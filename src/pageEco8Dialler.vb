''' <summary>
''' Edits one customer's dialler settings in seven text boxes, three combo boxes and forty-five
''' check boxes, which are loaded from and written back to a single tblEco8Dialler row keyed by
''' cCustomer.CustomerID. On load, the combos are filled first, then the row is read into the
''' controls, then the labels or check boxes whose CheckData.OptionsChanged flags are set turn red.
''' Key-press filters and Validating handlers limit what each text box accepts, and each listed
''' control's Validated event marks the page dirty. A caller invokes SaveFormData, which forces any
''' pending validation and runs the UPDATE only when the page was marked dirty; RefreshFormData can
''' be called again later to reload.
''' </summary>
Public Class pageEco8Dialler

#Region "General Declarations and routines"

    ''' <summary>
    ''' Dirty flag. ControlValidated sets it whenever a listed control passes validation. Only
    ''' SaveFormData clears it, and it does so whether or not the write succeeded.
    ''' </summary>
    Private blnDataChanged As Boolean
    ''' <summary>
    ''' Guards RefreshFormData, so a call made before Load has run reads nothing and leaves the
    ''' controls empty.
    ''' </summary>
    Private blnFormLoaded As Boolean
    ''' <summary>
    ''' Text a box held when it gained focus. One field serves all seven text boxes because only one
    ''' of them can have focus at a time. The Validating handlers pass it to the validators.
    ''' </summary>
    Private strOriginalText As String

    Private Sub pageEco8Dialler_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set before RefreshFormData, whose guard would otherwise skip the read on first load.
        blnFormLoaded = True
        ' Must run before RefreshFormData, because FindComboItem is given the stored integer to
        ' look up among these items; on an empty list nothing could be selected.
        FillComboBoxes()
        RefreshFormData()
        ' Runs last; it only recolours controls and does not depend on the values just loaded.
        CheckChanges()
    End Sub

    Public Sub SaveFormData()
        ' Moving focus off the control being edited makes its Validating and Validated handlers
        ' run now. Without this, an edit still in the focused box would not yet have set
        ' blnDataChanged, and the save would skip it.
        EnsureValidate()
        If blnDataChanged Then UpdateDatabase()
        ' Cleared whatever the outcome, because UpdateDatabase reports its own errors instead of
        ' throwing. After a failed write, a second SaveFormData writes nothing until another
        ' control validates.
        blnDataChanged = False
    End Sub

    ''' <summary>
    ''' Each item pairs display text with the integer stored in the database column. The values are
    ''' powers of two rather than list positions, so a stored 4 selects "Opening and zone resealed",
    ''' the third item. Load is the only caller; a second call would add duplicate items.
    ''' </summary>
    Private Sub FillComboBoxes()
        cboDiallerZoneRestoral.Items.Add(New ListItemNumeric("Immediately", 1))
        cboDiallerZoneRestoral.Items.Add(New ListItemNumeric("Siren Time", 2))
        cboDiallerZoneRestoral.Items.Add(New ListItemNumeric("Opening and zone resealed", 4))
        cboDiallerZoneRestoral.Items.Add(New ListItemNumeric("Opening", 8))

        cboDiallerDiallingMethod.Items.Add(New ListItemNumeric("Automatic", 1))
        cboDiallerDiallingMethod.Items.Add(New ListItemNumeric("Decadic", 2))
        cboDiallerDiallingMethod.Items.Add(New ListItemNumeric("DTMF", 4))

        ' Saving reads the value from the selected item, not its index, so reordering these lines
        ' leaves stored data valid. For example, a stored 1 still selects "Disable Dialler".
        cboDiallerReportingFormat.Items.Add(New ListItemNumeric("Disable Dialler", 1))
        cboDiallerReportingFormat.Items.Add(New ListItemNumeric("Contact ID Format", 2))
        cboDiallerReportingFormat.Items.Add(New ListItemNumeric("Audible Pulse Format", 4))

    End Sub

    Public Sub RefreshFormData()
        ' Does nothing until Load has set the flag.
        If blnFormLoaded Then
            Dim sQuery As String
            Dim sConnect As String
            ' Starts as Nothing so the Finally block can tell whether ExecuteReader got as far as
            ' creating a reader.
            Dim rSqlDataReader As OleDb.OleDbDataReader = Nothing

            ' Built outside the Try, so an exception from ConnectStringBuild reaches the caller
            ' instead of the message boxes below.
            sConnect = clsDatabase.ConnectStringBuild()
            Dim sqlCommand As New OleDb.OleDbCommand()

            Try

                ' If the constructor throws, Connection stays Nothing, and the Finally check
                ' allows for that case.
                sqlCommand.Connection = New OleDb.OleDbConnection(sConnect)
                sqlCommand.Connection.Open()
                With sqlCommand
                    ' SELECT * is used and columns are read by name below, so the table's column
                    ' order does not matter.
                    sQuery = "SELECT * from tblEco8Dialler WHERE CustomerID = " & cCustomer.CustomerID.ToString()
                    .CommandText = sQuery
                    rSqlDataReader = .ExecuteReader()
                End With

                ' Only the first matching row is read. If no row exists for the customer, every
                ' control keeps whatever it already showed.
                If rSqlDataReader.Read() Then
                    ' ToString on a DBNull column gives an empty string, so a null text column
                    ' clears the box instead of failing.
                    txtDiallerPrimaryPhoneNo.Text = rSqlDataReader.Item("DiallerPrimaryPhoneNo").ToString()
                    txtDiallerSecondaryPhoneNo.Text = rSqlDataReader.Item("DiallerSecondaryPhoneNo").ToString()
                    txtDiallerCallBackPhoneNo.Text = rSqlDataReader.Item("DiallerCallBackPhoneNo").ToString()
                    txtDiallerClientAccountNumber.Text = rSqlDataReader.Item("DiallerClientAccountNumber").ToString()
                    txtDiallerRequiredRings.Text = rSqlDataReader.Item("DiallerRequiredRings").ToString()
                    txtDiallerTestCallInterval.Text = rSqlDataReader.Item("DiallerTestCallInterval").ToString()
                    txtDiallerTimeBeforeNextTestCall.Text = rSqlDataReader.Item("DiallerTimeBeforeNextTestCall").ToString()

                    ' CType of a DBNull value throws InvalidCastException, which the general
                    ' handler reports. Controls filled before the failing column keep their new
                    ' values, and those after it keep their old ones. The same applies to every
                    ' CType line below.
                    FindComboItem(cboDiallerZoneRestoral, CType(rSqlDataReader.Item("DiallerZoneRestoral"), Integer))
                    FindComboItem(cboDiallerDiallingMethod, CType(rSqlDataReader.Item("DiallerDiallingMethod"), Integer))
                    FindComboItem(cboDiallerReportingFormat, CType(rSqlDataReader.Item("DiallerReportingFormat"), Integer))

                    ' Check boxes take the column directly as Boolean, and a null column stops the
                    ' fill here, as with the combos.
                    chkDiallerMiscAlarmDuress.Checked = CType(rSqlDataReader.Item("DiallerMiscAlarmDuress"), Boolean)
                    chkDiallerMiscAlarmMedical.Checked = CType(rSqlDataReader.Item("DiallerMiscAlarmMedical"), Boolean)
                    chkDiallerMiscAlarmPanic.Checked = CType(rSqlDataReader.Item("DiallerMiscAlarmPanic"), Boolean)
                    chkDiallerMiscAlarmFire.Checked = CType(rSqlDataReader.Item("DiallerMiscAlarmFire"), Boolean)
                    chkDiallerMiscAlarmPanelTamper.Checked = CType(rSqlDataReader.Item("DiallerMiscAlarmPanelTamper"), Boolean)
                    chkDiallerMiscAlarmExternalTamper.Checked = CType(rSqlDataReader.Item("DiallerMiscAlarmExternalTamper"), Boolean)
                    chkDiallerMiscAlarmKpadTamper.Checked = CType(rSqlDataReader.Item("DiallerMiscAlarmKpadTamper"), Boolean)
                    chkDiallerMiscAlarmInstall.Checked = CType(rSqlDataReader.Item("DiallerMiscAlarmInstall"), Boolean)
                    chkDiallerMiscAlarmRadioTamper.Checked = CType(rSqlDataReader.Item("DiallerMiscAlarmRadioTamper"), Boolean)
                    chkDiallerMiscAlarmRadioPanic.Checked = CType(rSqlDataReader.Item("DiallerMiscAlarmRadioPanic"), Boolean)
                    chkDiallerMiscAlarmRadioBattery.Checked = CType(rSqlDataReader.Item("DiallerMiscAlarmRadioBattery"), Boolean)
                    chkDiallerMiscAlarmSupervisionFail.Checked = CType(rSqlDataReader.Item("DiallerMiscAlarmSupervisionFail"), Boolean)
                    chkDiallerMiscAlarmPanelBattery.Checked = CType(rSqlDataReader.Item("DiallerMiscAlarmPanelBattery"), Boolean)
                    chkDiallerMiscAlarmMainsFail.Checked = CType(rSqlDataReader.Item("DiallerMiscAlarmMainsFail"), Boolean)

                    chkDiallerMiscRestoreDuress.Checked = CType(rSqlDataReader.Item("DiallerMiscRestoreDuress"), Boolean)
                    chkDiallerMiscRestoreMedical.Checked = CType(rSqlDataReader.Item("DiallerMiscRestoreMedical"), Boolean)
                    chkDiallerMiscRestorePanic.Checked = CType(rSqlDataReader.Item("DiallerMiscRestorePanic"), Boolean)
                    chkDiallerMiscRestoreFire.Checked = CType(rSqlDataReader.Item("DiallerMiscRestoreFire"), Boolean)
                    chkDiallerMiscRestorePanelTamper.Checked = CType(rSqlDataReader.Item("DiallerMiscRestorePanelTamper"), Boolean)
                    chkDiallerMiscRestoreExternalTamper.Checked = CType(rSqlDataReader.Item("DiallerMiscRestoreExternalTamper"), Boolean)
                    chkDiallerMiscRestoreKpadTamper.Checked = CType(rSqlDataReader.Item("DiallerMiscRestoreKpadTamper"), Boolean)
                    chkDiallerMiscRestoreInstall.Checked = CType(rSqlDataReader.Item("DiallerMiscRestoreInstall"), Boolean)
                    chkDiallerMiscRestoreRadioTamper.Checked = CType(rSqlDataReader.Item("DiallerMiscRestoreRadioTamper"), Boolean)
                    chkDiallerMiscRestoreRadioPanic.Checked = CType(rSqlDataReader.Item("DiallerMiscRestoreRadioPanic"), Boolean)
                    chkDiallerMiscRestoreRadioBattery.Checked = CType(rSqlDataReader.Item("DiallerMiscRestoreRadioBattery"), Boolean)
                    chkDiallerMiscRestoreSupervisionFail.Checked = CType(rSqlDataReader.Item("DiallerMiscRestoreSupervisionFail"), Boolean)
                    chkDiallerMiscRestorePanelBattery.Checked = CType(rSqlDataReader.Item("DiallerMiscRestorePanelBattery"), Boolean)
                    chkDiallerMiscRestoreMainsFail.Checked = CType(rSqlDataReader.Item("DiallerMiscRestoreMainsFail"), Boolean)

                    chkDiallerTestCallEnabled.Checked = CType(rSqlDataReader.Item("DiallerTestCallEnabled"), Boolean)

                    chkDiallerEnableRemoteUDload.Checked = CType(rSqlDataReader.Item("DiallerEnableRemoteUDload"), Boolean)
                    chkDiallerEnableRemoteEventReporting.Checked = CType(rSqlDataReader.Item("DiallerEnableRemoteEventReporting"), Boolean)
                    chkDiallerEnableRemoteCallBack.Checked = CType(rSqlDataReader.Item("DiallerEnableRemoteCallBack"), Boolean)

                    chkDiallerDialAlternativeNumber.Checked = CType(rSqlDataReader.Item("DiallerDialAlternativeNumber"), Boolean)
                    chkDiallerDialWithDialTone.Checked = CType(rSqlDataReader.Item("DiallerDialWithDialTone"), Boolean)
                    chkDiallerDial4Attempts.Checked = CType(rSqlDataReader.Item("DiallerDial4Attempts"), Boolean)

                    chkDiallerReportArea1OpenClose.Checked = CType(rSqlDataReader.Item("DiallerReportArea1OpenClose"), Boolean)
                    chkDiallerReportArea2OpenClose.Checked = CType(rSqlDataReader.Item("DiallerReportArea2OpenClose"), Boolean)
                    chkDiallerReportForcedOpening.Checked = CType(rSqlDataReader.Item("DiallerReportForcedOpening"), Boolean)
                    chkDiallerReportManualExclude.Checked = CType(rSqlDataReader.Item("DiallerReportManualExclude"), Boolean)
                    chkDiallerReportAutoExclude.Checked = CType(rSqlDataReader.Item("DiallerReportAutoExclude"), Boolean)
                    chkDiallerReportDelayedMainsFail.Checked = CType(rSqlDataReader.Item("DiallerReportDelayedMainsFail"), Boolean)
                    chkDiallerListenIn.Checked = CType(rSqlDataReader.Item("DiallerListenIn"), Boolean)
                    chkDiallerEnableSwingerShutdown.Checked = CType(rSqlDataReader.Item("DiallerEnableSwingerShutdown"), Boolean)
                    chkDiallerEnableLineFaultMonitor.Checked = CType(rSqlDataReader.Item("DiallerEnableLineFaultMonitor"), Boolean)
                    chkDiallerTestReportClock.Checked = CType(rSqlDataReader.Item("DiallerTestReportClock"), Boolean)

                End If

                ' Closed before the connection on the normal path. The Finally block repeats both
                ' steps for the error path.
                rSqlDataReader.Close()

                sqlCommand.Connection.Close()

            Catch sqlException As OleDb.OleDbException
                ' Errors are shown and not rethrown, so the caller cannot tell that the refresh
                ' failed.
                MsgBox(sqlException.Message, vbCritical + vbOKOnly, "SQL Error")
            Catch ex As Exception
                MsgBox(ex.Message, vbCritical + vbOKOnly, "General Error")
            Finally
                ' Runs on both paths. Disposing the connection also closes it if the normal path
                ' did not reach its Close.
                If rSqlDataReader IsNot Nothing Then rSqlDataReader.Close()
                If sqlCommand.Connection IsNot Nothing Then sqlCommand.Connection.Dispose()
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Writes all fifty-five columns in one UPDATE. The seven text values travel as OleDb
    ''' parameters, while the combo values and check-box states are written into the SQL text
    ''' itself.
    ''' </summary>
    Private Sub UpdateDatabase()
        Dim sQuery As String
        Dim sConnect As String
        sConnect = clsDatabase.ConnectStringBuild()
        Dim sqlCommand As New OleDb.OleDbCommand()

        Try
        ' Every combo must have a selection. A combo with no selection gives Nothing, and reading
        ' .Value throws here, inside the Try, so the handlers below report it and nothing is
        ' saved. Boolean.ToString writes the words True and False into the SQL text.
        sQuery = "UPDATE tblEco8Dialler" _
                & " SET DiallerPrimaryPhoneNo = ?" _
                & ", DiallerSecondaryPhoneNo = ?" _
                & ", DiallerCallBackPhoneNo = ?" _
                & ", DiallerClientAccountNumber = ?" _
                & ", DiallerRequiredRings = ?" _
                & ", DiallerTestCallInterval = ?" _
                & ", DiallerTimeBeforeNextTestCall = ?" _
                & ", DiallerZoneRestoral = " & DirectCast(cboDiallerZoneRestoral.SelectedItem, ListItemNumeric).Value.ToString() _
                & ", DiallerDiallingMethod = " & DirectCast(cboDiallerDiallingMethod.SelectedItem, ListItemNumeric).Value.ToString() _
                & ", DiallerReportingFormat = " & DirectCast(cboDiallerReportingFormat.SelectedItem, ListItemNumeric).Value.ToString() _
                & ", DiallerMiscAlarmDuress = " & chkDiallerMiscAlarmDuress.Checked.ToString() _
                & ", DiallerMiscAlarmMedical = " & chkDiallerMiscAlarmMedical.Checked.ToString() _
                & ", DiallerMiscAlarmPanic = " & chkDiallerMiscAlarmPanic.Checked.ToString() _
                & ", DiallerMiscAlarmFire = " & chkDiallerMiscAlarmFire.Checked.ToString() _
                & ", DiallerMiscAlarmPanelTamper = " & chkDiallerMiscAlarmPanelTamper.Checked.ToString() _
                & ", DiallerMiscAlarmExternalTamper = " & chkDiallerMiscAlarmExternalTamper.Checked.ToString() _
                & ", DiallerMiscAlarmKpadTamper = " & chkDiallerMiscAlarmKpadTamper.Checked.ToString() _
                & ", DiallerMiscAlarmInstall = " & chkDiallerMiscAlarmInstall.Checked.ToString() _
                & ", DiallerMiscAlarmRadioTamper = " & chkDiallerMiscAlarmRadioTamper.Checked.ToString() _
                & ", DiallerMiscAlarmRadioPanic = " & chkDiallerMiscAlarmRadioPanic.Checked.ToString() _
                & ", DiallerMiscAlarmRadioBattery = " & chkDiallerMiscAlarmRadioBattery.Checked.ToString() _
                & ", DiallerMiscAlarmSupervisionFail = " & chkDiallerMiscAlarmSupervisionFail.Checked.ToString() _
                & ", DiallerMiscAlarmPanelBattery = " & chkDiallerMiscAlarmPanelBattery.Checked.ToString() _
                & ", DiallerMiscAlarmMainsFail = " & chkDiallerMiscAlarmMainsFail.Checked.ToString() _
                & ", DiallerMiscRestoreDuress = " & chkDiallerMiscRestoreDuress.Checked.ToString() _
                & ", DiallerMiscRestoreMedical = " & chkDiallerMiscRestoreMedical.Checked.ToString() _
                & ", DiallerMiscRestorePanic = " & chkDiallerMiscRestorePanic.Checked.ToString() _
                & ", DiallerMiscRestoreFire = " & chkDiallerMiscRestoreFire.Checked.ToString() _
                & ", DiallerMiscRestorePanelTamper = " & chkDiallerMiscRestorePanelTamper.Checked.ToString() _
                & ", DiallerMiscRestoreExternalTamper = " & chkDiallerMiscRestoreExternalTamper.Checked.ToString() _
                & ", DiallerMiscRestoreKpadTamper = " & chkDiallerMiscRestoreKpadTamper.Checked.ToString() _
                & ", DiallerMiscRestoreInstall = " & chkDiallerMiscRestoreInstall.Checked.ToString() _
                & ", DiallerMiscRestoreRadioTamper = " & chkDiallerMiscRestoreRadioTamper.Checked.ToString() _
                & ", DiallerMiscRestoreRadioPanic = " & chkDiallerMiscRestoreRadioPanic.Checked.ToString() _
                & ", DiallerMiscRestoreRadioBattery = " & chkDiallerMiscRestoreRadioBattery.Checked.ToString() _
                & ", DiallerMiscRestoreSupervisionFail = " & chkDiallerMiscRestoreSupervisionFail.Checked.ToString() _
                & ", DiallerMiscRestorePanelBattery = " & chkDiallerMiscRestorePanelBattery.Checked.ToString() _
                & ", DiallerMiscRestoreMainsFail = " & chkDiallerMiscRestoreMainsFail.Checked.ToString() _
                & ", DiallerTestCallEnabled = " & chkDiallerTestCallEnabled.Checked.ToString() _
                & ", DiallerEnableRemoteUDload = " & chkDiallerEnableRemoteUDload.Checked.ToString() _
                & ", DiallerEnableRemoteEventReporting = " & chkDiallerEnableRemoteEventReporting.Checked.ToString() _
                & ", DiallerEnableRemoteCallBack = " & chkDiallerEnableRemoteCallBack.Checked.ToString() _
                & ", DiallerDialAlternativeNumber = " & chkDiallerDialAlternativeNumber.Checked.ToString() _
                & ", DiallerDialWithDialTone = " & chkDiallerDialWithDialTone.Checked.ToString() _
                & ", DiallerDial4Attempts = " & chkDiallerDial4Attempts.Checked.ToString() _
                & ", DiallerReportArea1OpenClose = " & chkDiallerReportArea1OpenClose.Checked.ToString() _
                & ", DiallerReportArea2OpenClose = " & chkDiallerReportArea2OpenClose.Checked.ToString() _
                & ", DiallerReportForcedOpening = " & chkDiallerReportForcedOpening.Checked.ToString() _
                & ", DiallerReportManualExclude = " & chkDiallerReportManualExclude.Checked.ToString() _
                & ", DiallerReportAutoExclude = " & chkDiallerReportAutoExclude.Checked.ToString() _
                & ", DiallerReportDelayedMainsFail = " & chkDiallerReportDelayedMainsFail.Checked.ToString() _
                & ", DiallerListenIn = " & chkDiallerListenIn.Checked.ToString() _
                & ", DiallerEnableSwingerShutdown = " & chkDiallerEnableSwingerShutdown.Checked.ToString() _
                & ", DiallerEnableLineFaultMonitor = " & chkDiallerEnableLineFaultMonitor.Checked.ToString() _
                & ", DiallerTestReportClock = " & chkDiallerTestReportClock.Checked.ToString() _
                & " WHERE CustomerID = " & cCustomer.CustomerID.ToString()

            ' The connection opens only after the query text is built, so a missing combo
            ' selection fails before any connection exists, and the Finally check finds Connection
            ' still Nothing.
            sqlCommand.Connection = New OleDb.OleDbConnection(sConnect)
            sqlCommand.Connection.Open()

            sqlCommand.CommandText = sQuery
            ' OleDb binds ? placeholders by position and ignores these names. The seven adds must
            ' follow the order of the ? marks in the SET clause; swapping two lines would write
            ' each value into the other's column. All seven are passed as strings, including the
            ' three numeric fields, and the provider converts them to the column types.
            sqlCommand.Parameters.AddWithValue("@DiallerPrimaryPhoneNo", txtDiallerPrimaryPhoneNo.Text)
            sqlCommand.Parameters.AddWithValue("@DiallerSecondaryPhoneNo", txtDiallerSecondaryPhoneNo.Text)
            sqlCommand.Parameters.AddWithValue("@DiallerCallBackPhoneNo", txtDiallerCallBackPhoneNo.Text)
            sqlCommand.Parameters.AddWithValue("@DiallerClientAccountNumber", txtDiallerClientAccountNumber.Text)
            sqlCommand.Parameters.AddWithValue("@DiallerRequiredRings", txtDiallerRequiredRings.Text)
            sqlCommand.Parameters.AddWithValue("@DiallerTestCallInterval", txtDiallerTestCallInterval.Text)
            sqlCommand.Parameters.AddWithValue("@DiallerTimeBeforeNextTestCall", txtDiallerTimeBeforeNextTestCall.Text)

            ' Exactly one row is expected. The count is zero when no tblEco8Dialler row exists for
            ' the customer, because UPDATE never inserts one, and it shows the failure message.
            If sqlCommand.ExecuteNonQuery() <> 1 Then
                MsgBox("Update Failed.", vbCritical + vbOKOnly, "Update")
            End If
            sqlCommand.Connection.Close()

        Catch sqlException As OleDb.OleDbException
            MsgBox(sqlException.Message, vbCritical + vbOKOnly, "SQL Error")
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + vbOKOnly, "General Error")
        Finally
            ' This method opens no reader, so only the connection needs releasing on both paths.
            If sqlCommand.Connection IsNot Nothing Then sqlCommand.Connection.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Colours red each control whose flag is set in CheckData.OptionsChanged. Indices 60 to 114
    ''' map one-to-one onto the fifty-five fields, in the same order the SELECT and UPDATE use. For
    ''' example, 74 is the panel-tamper alarm and 88 is the panel-tamper restore.
    ''' </summary>
    Private Sub CheckChanges()
        Dim blnChanged As Boolean()
        ' Indices up to 114 are read, so the array needs at least 115 elements. A shorter one
        ' throws IndexOutOfRangeException, which no Try here catches and which escapes from Load.
        blnChanged = CheckData.OptionsChanged

        ' Text fields (60–66) and combos (67–69) colour their labels, because those controls have
        ' separate captions.
        If blnChanged(60) Then lblDiallerPrimaryPhoneNo.ForeColor = Color.Red
        If blnChanged(61) Then lblDiallerSecondaryPhoneNo.ForeColor = Color.Red
        If blnChanged(62) Then lblDiallerCallBackPhoneNo.ForeColor = Color.Red
        If blnChanged(63) Then lblDiallerClientAccountNumber.ForeColor = Color.Red
        If blnChanged(64) Then lblDiallerRequiredRings.ForeColor = Color.Red
        If blnChanged(65) Then lblDiallerTestCallInterval.ForeColor = Color.Red
        If blnChanged(66) Then lblDiallerTimeBeforeNextTestCall.ForeColor = Color.Red

        If blnChanged(67) Then lblDiallerZoneRestoral.ForeColor = Color.Red
        If blnChanged(68) Then lblDiallerDiallingMethod.ForeColor = Color.Red
        If blnChanged(69) Then lblDiallerReportingFormat.ForeColor = Color.Red

        ' Check boxes (70–114) colour their own text. Colours are only ever set to red, never
        ' reset, so a red mark stays for the life of the page.
        If blnChanged(70) Then chkDiallerMiscAlarmDuress.ForeColor = Color.Red
        If blnChanged(71) Then chkDiallerMiscAlarmMedical.ForeColor = Color.Red
        If blnChanged(72) Then chkDiallerMiscAlarmPanic.ForeColor = Color.Red
        If blnChanged(73) Then chkDiallerMiscAlarmFire.ForeColor = Color.Red
        If blnChanged(74) Then chkDiallerMiscAlarmPanelTamper.ForeColor = Color.Red
        If blnChanged(75) Then chkDiallerMiscAlarmExternalTamper.ForeColor = Color.Red
        If blnChanged(76) Then chkDiallerMiscAlarmKpadTamper.ForeColor = Color.Red
        If blnChanged(77) Then chkDiallerMiscAlarmInstall.ForeColor = Color.Red
        If blnChanged(78) Then chkDiallerMiscAlarmRadioTamper.ForeColor = Color.Red
        If blnChanged(79) Then chkDiallerMiscAlarmRadioPanic.ForeColor = Color.Red
        If blnChanged(80) Then chkDiallerMiscAlarmRadioBattery.ForeColor = Color.Red
        If blnChanged(81) Then chkDiallerMiscAlarmSupervisionFail.ForeColor = Color.Red
        If blnChanged(82) Then chkDiallerMiscAlarmPanelBattery.ForeColor = Color.Red
        If blnChanged(83) Then chkDiallerMiscAlarmMainsFail.ForeColor = Color.Red

        If blnChanged(84) Then chkDiallerMiscRestoreDuress.ForeColor = Color.Red
        If blnChanged(85) Then chkDiallerMiscRestoreMedical.ForeColor = Color.Red
        If blnChanged(86) Then chkDiallerMiscRestorePanic.ForeColor = Color.Red
        If blnChanged(87) Then chkDiallerMiscRestoreFire.ForeColor = Color.Red
        If blnChanged(88) Then chkDiallerMiscRestorePanelTamper.ForeColor = Color.Red
        If blnChanged(89) Then chkDiallerMiscRestoreExternalTamper.ForeColor = Color.Red
        If blnChanged(90) Then chkDiallerMiscRestoreKpadTamper.ForeColor = Color.Red
        If blnChanged(91) Then chkDiallerMiscRestoreInstall.ForeColor = Color.Red
        If blnChanged(92) Then chkDiallerMiscRestoreRadioTamper.ForeColor = Color.Red
        If blnChanged(93) Then chkDiallerMiscRestoreRadioPanic.ForeColor = Color.Red
        If blnChanged(94) Then chkDiallerMiscRestoreRadioBattery.ForeColor = Color.Red
        If blnChanged(95) Then chkDiallerMiscRestoreSupervisionFail.ForeColor = Color.Red
        If blnChanged(96) Then chkDiallerMiscRestorePanelBattery.ForeColor = Color.Red
        If blnChanged(97) Then chkDiallerMiscRestoreMainsFail.ForeColor = Color.Red

        If blnChanged(98) Then chkDiallerTestCallEnabled.ForeColor = Color.Red

        If blnChanged(99) Then chkDiallerEnableRemoteUDload.ForeColor = Color.Red
        If blnChanged(100) Then chkDiallerEnableRemoteEventReporting.ForeColor = Color.Red
        If blnChanged(101) Then chkDiallerEnableRemoteCallBack.ForeColor = Color.Red

        If blnChanged(102) Then chkDiallerDialAlternativeNumber.ForeColor = Color.Red
        If blnChanged(103) Then chkDiallerDialWithDialTone.ForeColor = Color.Red
        If blnChanged(104) Then chkDiallerDial4Attempts.ForeColor = Color.Red

        If blnChanged(105) Then chkDiallerReportArea1OpenClose.ForeColor = Color.Red
        If blnChanged(106) Then chkDiallerReportArea2OpenClose.ForeColor = Color.Red
        If blnChanged(107) Then chkDiallerReportForcedOpening.ForeColor = Color.Red
        If blnChanged(108) Then chkDiallerReportManualExclude.ForeColor = Color.Red
        If blnChanged(109) Then chkDiallerReportAutoExclude.ForeColor = Color.Red
        If blnChanged(110) Then chkDiallerReportDelayedMainsFail.ForeColor = Color.Red
        If blnChanged(111) Then chkDiallerListenIn.ForeColor = Color.Red
        If blnChanged(112) Then chkDiallerEnableSwingerShutdown.ForeColor = Color.Red
        If blnChanged(113) Then chkDiallerEnableLineFaultMonitor.ForeColor = Color.Red
        If blnChanged(114) Then chkDiallerTestReportClock.ForeColor = Color.Red

    End Sub

    Private Sub EnterTextBoxToBeValidated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDiallerPrimaryPhoneNo.Enter, txtDiallerSecondaryPhoneNo.Enter, txtDiallerRequiredRings.Enter, txtDiallerTestCallInterval.Enter, txtDiallerTimeBeforeNextTestCall.Enter, txtDiallerClientAccountNumber.Enter, txtDiallerCallBackPhoneNo.Enter
        ' Taken on Enter, before any typing, so each Validating handler can give the validator the
        ' text the box held on arrival.
        strOriginalText = DirectCast(sender, TextBox).Text
    End Sub

    Private Sub NumericTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDiallerRequiredRings.KeyPress, txtDiallerTestCallInterval.KeyPress, txtDiallerTimeBeforeNextTestCall.KeyPress
        ' Outside brackets, Like "#" matches exactly one digit. Characters below space, such as
        ' Backspace (8), pass the second test so editing still works. For example, '7' passes,
        ' while 'x' sets Handled and is never inserted.
        If Not CStr(e.KeyChar) Like "#" AndAlso e.KeyChar >= " "c Then
            e.Handled = True
        End If
    End Sub

    Private Sub ClientAccount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDiallerClientAccountNumber.KeyPress
        ' Accepts digits and the letters B to F in either case; the pattern leaves out A. For
        ' example, 'c' and '0' pass, while 'a' and 'g' are blocked.
        If Not CStr(e.KeyChar) Like "[0-9B-Fb-f]" AndAlso e.KeyChar >= " "c Then
            e.Handled = True
        End If
    End Sub


    Private Sub PhoneNumber_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtDiallerCallBackPhoneNo.KeyPress, txtDiallerSecondaryPhoneNo.KeyPress, txtDiallerPrimaryPhoneNo.KeyPress
        ' Inside brackets, * and # are literal characters, and a trailing - is literal too. This
        ' differs from the numeric filter, where a bare # means any digit. For example, '*' and
        ' '-' pass, while '+' is blocked.
        If Not CStr(e.KeyChar) Like "[0-9*#-]" AndAlso e.KeyChar >= " "c Then
            e.Handled = True
        End If
    End Sub

    Private Sub ControlValidated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDiallerPrimaryPhoneNo.Validated, chkDiallerMiscAlarmMedical.Validated, chkDiallerMiscAlarmDuress.Validated, txtDiallerSecondaryPhoneNo.Validated, txtDiallerCallBackPhoneNo.Validated, txtDiallerTestCallInterval.Validated, txtDiallerTimeBeforeNextTestCall.Validated, txtDiallerClientAccountNumber.Validated, txtDiallerRequiredRings.Validated, chkDiallerTestReportClock.Validated, chkDiallerEnableLineFaultMonitor.Validated, chkDiallerEnableSwingerShutdown.Validated, chkDiallerListenIn.Validated, chkDiallerReportDelayedMainsFail.Validated, chkDiallerReportAutoExclude.Validated, chkDiallerReportManualExclude.Validated, chkDiallerReportForcedOpening.Validated, chkDiallerDial4Attempts.Validated, chkDiallerDialWithDialTone.Validated, chkDiallerDialAlternativeNumber.Validated, chkDiallerEnableRemoteCallBack.Validated, chkDiallerEnableRemoteEventReporting.Validated, chkDiallerEnableRemoteUDload.Validated, chkDiallerTestCallEnabled.Validated, chkDiallerMiscRestoreMainsFail.Validated, chkDiallerMiscRestorePanelBattery.Validated, chkDiallerMiscRestoreSupervisionFail.Validated, chkDiallerMiscRestoreRadioBattery.Validated, chkDiallerMiscRestoreRadioPanic.Validated, chkDiallerMiscRestoreRadioTamper.Validated, chkDiallerMiscRestoreInstall.Validated, chkDiallerMiscRestoreKpadTamper.Validated, chkDiallerMiscRestoreExternalTamper.Validated, chkDiallerMiscRestorePanelTamper.Validated, chkDiallerMiscRestoreFire.Validated, chkDiallerMiscRestorePanic.Validated, chkDiallerMiscRestoreMedical.Validated, chkDiallerMiscRestoreDuress.Validated, cboDiallerReportingFormat.Validated, cboDiallerDiallingMethod.Validated, cboDiallerZoneRestoral.Validated, chkDiallerReportArea2OpenClose.Validated, chkDiallerReportArea1OpenClose.Validated, chkDiallerMiscAlarmMainsFail.Validated, chkDiallerMiscAlarmPanelBattery.Validated, chkDiallerMiscAlarmSupervisionFail.Validated, chkDiallerMiscAlarmRadioBattery.Validated, chkDiallerMiscAlarmRadioPanic.Validated, chkDiallerMiscAlarmRadioTamper.Validated, chkDiallerMiscAlarmInstall.Validated, chkDiallerMiscAlarmKpadTamper.Validated, chkDiallerMiscAlarmExternalTamper.Validated, chkDiallerMiscAlarmPanelTamper.Validated, chkDiallerMiscAlarmFire.Validated, chkDiallerMiscAlarmPanic.Validated
        ' Validated fires when focus leaves a control whose Validating was not cancelled, whether
        ' or not its value changed. Merely tabbing through therefore marks the page dirty, and a
        ' save may rewrite unchanged values. A cancelled Validating raises no Validated, so a
        ' rejected edit is not marked.
        blnDataChanged = True
    End Sub

    Private Sub txtDiallerAccountNumbers_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtDiallerClientAccountNumber.Validating
        ' A False result sets Cancel, which keeps focus in the box until the text passes.
        If Not ValidateClientAccountNumber(DirectCast(sender, TextBox), 4, True, strOriginalText) Then
            e.Cancel = True
        End If
    End Sub

    Private Sub txtDiallerPhoneNo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtDiallerPrimaryPhoneNo.Validating, txtDiallerSecondaryPhoneNo.Validating, txtDiallerCallBackPhoneNo.Validating
        ' Shared by the three phone boxes. Each one gets the strOriginalText taken when it was
        ' entered.
        If Not ValidatePhoneNumber(DirectCast(sender, TextBox), 30, strOriginalText) Then
            e.Cancel = True
        End If
    End Sub

    Private Sub txtDiallerTestCall_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtDiallerTestCallInterval.Validating, txtDiallerTimeBeforeNextTestCall.Validating
        ' Shared by both test-call boxes. The range is 0 to 99, and the message text gives the
        ' scale for the user.
        If Not ValidateNumber(DirectCast(sender, TextBox), 0, 99, "The Test Call value ranges from 0 to 99 and is multiplied by 2 hours.", strOriginalText) Then
            e.Cancel = True
        End If
    End Sub

    Private Sub txtDiallerRequiredRings_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtDiallerRequiredRings.Validating
        ' The lower bound is 1, so unlike the test-call fields, 0 is rejected here.
        If Not ValidateNumber(DirectCast(sender, TextBox), 1, 24, "The number of rings require before answer ranges from 1 to 24.", strOriginalText) Then
            e.Cancel = True
        End If
    End Sub

    Private Sub EnsureValidate()
        ' With no active control, no edit can be pending, so focus is left alone.
        If Not ActiveControl Is Nothing Then
            ' Two different targets are needed: if Medical already has focus, focusing it again
            ' does nothing, and the move to Duress is what makes Medical validate. When the first
            ' move succeeds, the second takes focus off Medical, whose Validated handler is
            ' ControlValidated, so blnDataChanged is set. If the focused box cancels its
            ' Validating, focus stays there and neither move happens.
            chkDiallerMiscAlarmMedical.Focus()
            chkDiallerMiscAlarmDuress.Focus()
        End If
    End Sub

#End Region

End Class
