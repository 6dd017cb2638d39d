' Loads, shows and saves the dialler alarm and restore reporting options for the current customer,
' with one checkbox for each Boolean column of tblD8_D16Dialler. On load the form picks which
' controls are visible and how they are labelled from cCustomer's model and version. It then reads
' the customer's row into the checkboxes through RefreshFormData, and CheckChanges paints red any
' option flagged in CheckData.OptionsChanged. The Validated event of each checkbox sets
' blnDataChanged, and SaveFormData forces that event for the focused control before UpdateDatabase
' writes the checkboxes back. SMS columns are read, written and highlighted only when
' cCustomer.Version is 100 or more, the same threshold that hides the SMS groups.
Imports System.Data.OleDb

Public Class pageD8_D16Dialler2
    ''' <summary>
    ''' Any Validated handler sets blnDataChanged, and only SaveFormData clears it, so it means a
    ''' box was visited since the last save, not that a value differs from the database.
    ''' blnFormLoaded becomes True at Load and stays True, so RefreshFormData does nothing when
    ''' called before the form has loaded.
    ''' </summary>
    Private blnDataChanged, blnFormLoaded As Boolean

    Private Sub pageD8_D16Dialler2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set first, because RefreshFormData below checks this flag and would skip loading without
        ' it.
        blnFormLoaded = True

        ' The CBus fail box is shown only for the D16xCBus model. It is still loaded, saved and
        ' highlighted for every model, so its column is written on each save with whatever the
        ' hidden box holds.
        If cCustomer.ProductModel = LorroTix.ProductModels.D16xCBus Then
            chkDiallerMiscAlarmCBusFail.Visible = True
        Else
            chkDiallerMiscAlarmCBusFail.Visible = False
        End If

        ' Both conditions must hold for these alternative captions from LocRM. For example, a
        ' D8Version4 at version 120 keeps the designer captions. This And does not short-circuit,
        ' so both sides are always evaluated.
        If (cCustomer.ProductModel = LorroTix.ProductModels.D8Version4) And (cCustomer.Version < 100) Then 'Version 4 firmware
            grpReportAlarms.Text = LocRM.GetString("D8_P75E/P92EReportAlarms")
            grpReportRestores.Text = LocRM.GetString("D8_P77E/P93EReportRestores")
            chkDiallerMiscAlarmRadioTamper.Text = LocRM.GetString("D8_P92E1E:RadioTamper")
            chkDiallerMiscAlarmRadioPanic.Text = LocRM.GetString("D8_P92E2E:RadioPanic")
            chkDiallerMiscAlarmRadioBattery.Text = LocRM.GetString("D8_P92E3E:RadioBattery")
            chkDiallerMiscAlarmSupervisionFail.Text = LocRM.GetString("D8_P92E4E:SupervisionFail")
            chkDiallerMiscAlarmPanelBattery.Text = LocRM.GetString("D8_P92E5E:PanelBattery")
            chkDiallerMiscAlarmMainsFail.Text = LocRM.GetString("D8_P92E6E:MainsFail")

            chkDiallerMiscRestoreRadioTamper.Text = LocRM.GetString("D8_P93E1E:RadioTamper")
            chkDiallerMiscRestoreRadioPanic.Text = LocRM.GetString("D8_P93E2E:RadioPanic")
            chkDiallerMiscRestoreRadioBattery.Text = LocRM.GetString("D8_P93E3E:RadioBattery")
            chkDiallerMiscRestoreSupervisionFail.Text = LocRM.GetString("D8_P93E4E:SupervisionFail")
            chkDiallerMiscRestorePanelBattery.Text = LocRM.GetString("D8_P93E5E:PanelBattery")
            chkDiallerMiscRestoreMainsFail.Text = LocRM.GetString("D8_P93E6E:MainsFail")
        End If

        ' Below version 100 the SMS groups are hidden, and the same threshold guards the SMS
        ' reads, writes and highlights, so those checkboxes are never touched for such customers.
        If cCustomer.Version < 100 Then
            'Hide SMS reporting options
            grpSMSReportAlarms.Visible = False
            grpSMSReportRestores.Visible = False
        End If

        ' RefreshFormData fills the boxes and CheckChanges then colours them. Neither one sets
        ' blnDataChanged, so opening the page alone never causes a save.
        RefreshFormData()
        CheckChanges()
    End Sub

    ''' <summary>
    ''' Forces validation so a pending Validated event records the last edit, writes only if a box
    ''' was visited, then clears the flag. The flag is cleared even when UpdateDatabase reports a
    ''' failure, so calling again does not retry the write unless a checkbox is validated again.
    ''' </summary>
    Public Sub SaveFormData()
        EnsureValidate()
        If blnDataChanged = True Then
            UpdateDatabase()
        End If
        blnDataChanged = False
    End Sub

    ''' <summary>
    ''' Copies the customer's row into the checkboxes. If no row matches the CustomerID, the
    ''' controls keep their current values and no message is shown. A NULL or non-Boolean column
    ''' makes CBool throw, which the general handler reports. Boxes assigned before the failing
    ''' column keep their new values.
    ''' </summary>
    Public Sub RefreshFormData()
        If blnFormLoaded = True Then
            Dim strConnect As String
            Dim dbConnect As OleDbConnection = Nothing
            Dim dbCommand As OleDbCommand
            Dim dbReader As OleDbDataReader = Nothing

            ' Each call builds its own connection from clsDatabase and closes it in Finally, so no
            ' connection is held between calls.
            strConnect = clsDatabase.ConnectStringBuild

            Try
                dbCommand = New OleDbCommand
                dbConnect = New OleDbConnection(strConnect)
                dbCommand.Connection = dbConnect
                ' Load Data from the database to the user interface
                dbCommand.Connection.Open()
                ' OleDb binds ? placeholders by position, not by name, so "@CustomerID" is only a
                ' label and the single AddWithValue fills the single placeholder.
                dbCommand.CommandText = "SELECT * from tblD8_D16Dialler WHERE CustomerID = ?"
                dbCommand.Parameters.AddWithValue("@CustomerID", cCustomer.CustomerID)
                dbReader = dbCommand.ExecuteReader
                ' Only the first matching row is read. Any further rows with the same CustomerID
                ' are ignored.
                If dbReader.Read Then

                    ' Each column name must match the table exactly. An unknown name makes the
                    ' reader's indexer throw IndexOutOfRangeException, which the general handler
                    ' below reports.
                    chkDiallerMiscAlarmDuress.Checked = CBool(dbReader("DiallerMiscAlarmDuress"))
                    chkDiallerMiscAlarmMedical.Checked = CBool(dbReader("DiallerMiscAlarmMedical"))
                    chkDiallerMiscAlarmPanic.Checked = CBool(dbReader("DiallerMiscAlarmPanic"))
                    chkDiallerMiscAlarmFire.Checked = CBool(dbReader("DiallerMiscAlarmFire"))
                    chkDiallerMiscAlarmPanelTamper.Checked = CBool(dbReader("DiallerMiscAlarmPanelTamper"))
                    chkDiallerMiscAlarmExitTamper.Checked = CBool(dbReader("DiallerMiscAlarmExitTamper"))
                    chkDiallerMiscAlarmKpadTamper.Checked = CBool(dbReader("DiallerMiscAlarmKpadTamper"))
                    chkDiallerMiscAlarmInstall.Checked = CBool(dbReader("DiallerMiscAlarmInstall"))
                    chkDiallerMiscAlarmRadioTamper.Checked = CBool(dbReader("DiallerMiscAlarmRadioTamper"))
                    chkDiallerMiscAlarmRadioPanic.Checked = CBool(dbReader("DiallerMiscAlarmRadioPanic"))
                    chkDiallerMiscAlarmRadioBattery.Checked = CBool(dbReader("DiallerMiscAlarmRadioBattery"))
                    chkDiallerMiscAlarmSupervisionFail.Checked = CBool(dbReader("DiallerMiscAlarmSupervisionFail"))
                    chkDiallerMiscAlarmPanelBattery.Checked = CBool(dbReader("DiallerMiscAlarmPanelBattery"))
                    chkDiallerMiscAlarmMainsFail.Checked = CBool(dbReader("DiallerMiscAlarmMainsFail"))
                    ' CBusFail has an alarm column here but no restore column, so the restore list
                    ' that follows has one entry fewer than the alarm list.
                    chkDiallerMiscAlarmCBusFail.Checked = CBool(dbReader("DiallerMiscAlarmCBusFail"))

                    chkDiallerMiscRestoreDuress.Checked = CBool(dbReader("DiallerMiscRestoreDuress"))
                    chkDiallerMiscRestoreMedical.Checked = CBool(dbReader("DiallerMiscRestoreMedical"))
                    chkDiallerMiscRestorePanic.Checked = CBool(dbReader("DiallerMiscRestorePanic"))
                    chkDiallerMiscRestoreFire.Checked = CBool(dbReader("DiallerMiscRestoreFire"))
                    chkDiallerMiscRestorePanelTamper.Checked = CBool(dbReader("DiallerMiscRestorePanelTamper"))
                    chkDiallerMiscRestoreExitTamper.Checked = CBool(dbReader("DiallerMiscRestoreExitTamper"))
                    chkDiallerMiscRestoreKpadTamper.Checked = CBool(dbReader("DiallerMiscRestoreKpadTamper"))
                    chkDiallerMiscRestoreInstall.Checked = CBool(dbReader("DiallerMiscRestoreInstall"))
                    chkDiallerMiscRestoreRadioTamper.Checked = CBool(dbReader("DiallerMiscRestoreRadioTamper"))
                    chkDiallerMiscRestoreRadioPanic.Checked = CBool(dbReader("DiallerMiscRestoreRadioPanic"))
                    chkDiallerMiscRestoreRadioBattery.Checked = CBool(dbReader("DiallerMiscRestoreRadioBattery"))
                    chkDiallerMiscRestoreSupervisionFail.Checked = CBool(dbReader("DiallerMiscRestoreSupervisionFail"))
                    chkDiallerMiscRestorePanelBattery.Checked = CBool(dbReader("DiallerMiscRestorePanelBattery"))
                    chkDiallerMiscRestoreMainsFail.Checked = CBool(dbReader("DiallerMiscRestoreMainsFail"))

                    ' Guarded by version, so for customers below 100 the SMS column names are
                    ' never requested from the row.
                    If cCustomer.Version >= 100 Then
                        chkDiallerSMSMiscAlarmDuress.Checked = CBool(dbReader("DiallerSMSMiscAlarmDuress"))
                        chkDiallerSMSMiscAlarmMedical.Checked = CBool(dbReader("DiallerSMSMiscAlarmMedical"))
                        chkDiallerSMSMiscAlarmPanic.Checked = CBool(dbReader("DiallerSMSMiscAlarmPanic"))
                        chkDiallerSMSMiscAlarmFire.Checked = CBool(dbReader("DiallerSMSMiscAlarmFire"))
                        chkDiallerSMSMiscAlarmPanelTamper.Checked = CBool(dbReader("DiallerSMSMiscAlarmPanelTamper"))
                        chkDiallerSMSMiscAlarmExitTamper.Checked = CBool(dbReader("DiallerSMSMiscAlarmExitTamper"))
                        chkDiallerSMSMiscAlarmKpadTamper.Checked = CBool(dbReader("DiallerSMSMiscAlarmKpadTamper"))
                        chkDiallerSMSMiscAlarmInstall.Checked = CBool(dbReader("DiallerSMSMiscAlarmInstall"))
                        chkDiallerSMSMiscAlarmRadioTamper.Checked = CBool(dbReader("DiallerSMSMiscAlarmRadioTamper"))
                        chkDiallerSMSMiscAlarmRadioPanic.Checked = CBool(dbReader("DiallerSMSMiscAlarmRadioPanic"))
                        chkDiallerSMSMiscAlarmRadioBattery.Checked = CBool(dbReader("DiallerSMSMiscAlarmRadioBattery"))
                        chkDiallerSMSMiscAlarmSupervisionFail.Checked = CBool(dbReader("DiallerSMSMiscAlarmSupervisionFail"))
                        chkDiallerSMSMiscAlarmPanelBattery.Checked = CBool(dbReader("DiallerSMSMiscAlarmPanelBattery"))
                        chkDiallerSMSMiscAlarmMainsFail.Checked = CBool(dbReader("DiallerSMSMiscAlarmMainsFail"))

                        chkDiallerSMSMiscRestoreDuress.Checked = CBool(dbReader("DiallerSMSMiscRestoreDuress"))
                        chkDiallerSMSMiscRestoreMedical.Checked = CBool(dbReader("DiallerSMSMiscRestoreMedical"))
                        chkDiallerSMSMiscRestorePanic.Checked = CBool(dbReader("DiallerSMSMiscRestorePanic"))
                        chkDiallerSMSMiscRestoreFire.Checked = CBool(dbReader("DiallerSMSMiscRestoreFire"))
                        chkDiallerSMSMiscRestorePanelTamper.Checked = CBool(dbReader("DiallerSMSMiscRestorePanelTamper"))
                        chkDiallerSMSMiscRestoreExitTamper.Checked = CBool(dbReader("DiallerSMSMiscRestoreExitTamper"))
                        chkDiallerSMSMiscRestoreKpadTamper.Checked = CBool(dbReader("DiallerSMSMiscRestoreKpadTamper"))
                        chkDiallerSMSMiscRestoreInstall.Checked = CBool(dbReader("DiallerSMSMiscRestoreInstall"))
                        chkDiallerSMSMiscRestoreRadioTamper.Checked = CBool(dbReader("DiallerSMSMiscRestoreRadioTamper"))
                        chkDiallerSMSMiscRestoreRadioPanic.Checked = CBool(dbReader("DiallerSMSMiscRestoreRadioPanic"))
                        chkDiallerSMSMiscRestoreRadioBattery.Checked = CBool(dbReader("DiallerSMSMiscRestoreRadioBattery"))
                        chkDiallerSMSMiscRestoreSupervisionFail.Checked = CBool(dbReader("DiallerSMSMiscRestoreSupervisionFail"))
                        chkDiallerSMSMiscRestorePanelBattery.Checked = CBool(dbReader("DiallerSMSMiscRestorePanelBattery"))
                        chkDiallerSMSMiscRestoreMainsFail.Checked = CBool(dbReader("DiallerSMSMiscRestoreMainsFail"))
                    End If
                End If
                ' These closes run on the normal path. Finally closes both again on every path,
                ' and closing an already closed reader or connection has no effect.
                dbReader.Close()
                dbCommand.Connection.Close()
            Catch ex As OleDbException
                ' OleDbException is caught before the general Exception because it is more
                ' specific. Both handlers only show a message and do not rethrow, so callers
                ' cannot tell that the load failed.
                MsgBox(ex.Message, MsgBoxStyle.Critical, "SQL Error")
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
            Finally
                ' The reader is closed before its connection.
                If dbReader IsNot Nothing Then dbReader.Close()
                If dbConnect IsNot Nothing Then dbConnect.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Writes every checkbox back in one UPDATE. Each Boolean goes into the SQL text through
    ''' ToString as the word True or False. For example, a ticked Duress box yields "
    ''' DiallerMiscAlarmDuress = True,". Only the CustomerID is passed as a parameter.
    ''' </summary>
    Private Sub UpdateDatabase()
        Dim strConnect, strSQL As String
        Dim dbConnect As OleDbConnection = Nothing
        Dim dbCommand As OleDbCommand

        strConnect = clsDatabase.ConnectStringBuild

        ' The list ends without a trailing comma. The SMS block can then start with its own
        ' separating comma, and the WHERE clause can follow directly when that block is skipped.
        strSQL = "UPDATE tblD8_D16Dialler SET" & _
                " DiallerMiscAlarmDuress = " & chkDiallerMiscAlarmDuress.Checked.ToString & "," & _
                " DiallerMiscAlarmMedical = " & chkDiallerMiscAlarmMedical.Checked.ToString & "," & _
                " DiallerMiscAlarmPanic = " & chkDiallerMiscAlarmPanic.Checked.ToString & "," & _
                " DiallerMiscAlarmFire = " & chkDiallerMiscAlarmFire.Checked.ToString & "," & _
                " DiallerMiscAlarmPanelTamper = " & chkDiallerMiscAlarmPanelTamper.Checked.ToString & "," & _
                " DiallerMiscAlarmExitTamper = " & chkDiallerMiscAlarmExitTamper.Checked.ToString & "," & _
                " DiallerMiscAlarmKpadTamper = " & chkDiallerMiscAlarmKpadTamper.Checked.ToString & "," & _
                " DiallerMiscAlarmInstall = " & chkDiallerMiscAlarmInstall.Checked.ToString & "," & _
                " DiallerMiscAlarmRadioTamper = " & chkDiallerMiscAlarmRadioTamper.Checked.ToString & "," & _
                " DiallerMiscAlarmRadioPanic = " & chkDiallerMiscAlarmRadioPanic.Checked.ToString & "," & _
                " DiallerMiscAlarmRadioBattery = " & chkDiallerMiscAlarmRadioBattery.Checked.ToString & "," & _
                " DiallerMiscAlarmSupervisionFail = " & chkDiallerMiscAlarmSupervisionFail.Checked.ToString & "," & _
                " DiallerMiscAlarmPanelBattery = " & chkDiallerMiscAlarmPanelBattery.Checked.ToString & "," & _
                " DiallerMiscAlarmMainsFail = " & chkDiallerMiscAlarmMainsFail.Checked.ToString & "," & _
                " DiallerMiscAlarmCBusFail = " & chkDiallerMiscAlarmCBusFail.Checked.ToString & "," & _
                " DiallerMiscRestoreDuress = " & chkDiallerMiscRestoreDuress.Checked.ToString & "," & _
                " DiallerMiscRestoreMedical = " & chkDiallerMiscRestoreMedical.Checked.ToString & "," & _
                " DiallerMiscRestorePanic = " & chkDiallerMiscRestorePanic.Checked.ToString & "," & _
                " DiallerMiscRestoreFire = " & chkDiallerMiscRestoreFire.Checked.ToString & "," & _
                " DiallerMiscRestorePanelTamper = " & chkDiallerMiscRestorePanelTamper.Checked.ToString & "," & _
                " DiallerMiscRestoreExitTamper = " & chkDiallerMiscRestoreExitTamper.Checked.ToString & "," & _
                " DiallerMiscRestoreKpadTamper = " & chkDiallerMiscRestoreKpadTamper.Checked.ToString & "," & _
                " DiallerMiscRestoreInstall = " & chkDiallerMiscRestoreInstall.Checked.ToString & "," & _
                " DiallerMiscRestoreRadioTamper = " & chkDiallerMiscRestoreRadioTamper.Checked.ToString & "," & _
                " DiallerMiscRestoreRadioPanic = " & chkDiallerMiscRestoreRadioPanic.Checked.ToString & "," & _
                " DiallerMiscRestoreRadioBattery = " & chkDiallerMiscRestoreRadioBattery.Checked.ToString & "," & _
                " DiallerMiscRestoreSupervisionFail = " & chkDiallerMiscRestoreSupervisionFail.Checked.ToString & "," & _
                " DiallerMiscRestorePanelBattery = " & chkDiallerMiscRestorePanelBattery.Checked.ToString & "," & _
                " DiallerMiscRestoreMainsFail = " & chkDiallerMiscRestoreMainsFail.Checked.ToString

        ' Below version 100 the SMS columns are not in the statement, so their stored values are
        ' left unchanged.
        If cCustomer.Version >= 100 Then
            ' The leading "," joins this block onto the DiallerMiscRestoreMainsFail clause that
            ' ends the first list.
            strSQL = strSQL & "," & _
                 " DiallerSMSMiscAlarmDuress = " & chkDiallerSMSMiscAlarmDuress.Checked.ToString & "," & _
                 " DiallerSMSMiscAlarmMedical = " & chkDiallerSMSMiscAlarmMedical.Checked.ToString & "," & _
                 " DiallerSMSMiscAlarmPanic = " & chkDiallerSMSMiscAlarmPanic.Checked.ToString & "," & _
                 " DiallerSMSMiscAlarmFire = " & chkDiallerSMSMiscAlarmFire.Checked.ToString & "," & _
                 " DiallerSMSMiscAlarmPanelTamper = " & chkDiallerSMSMiscAlarmPanelTamper.Checked.ToString & "," & _
                 " DiallerSMSMiscAlarmExitTamper = " & chkDiallerSMSMiscAlarmExitTamper.Checked.ToString & "," & _
                 " DiallerSMSMiscAlarmKpadTamper = " & chkDiallerSMSMiscAlarmKpadTamper.Checked.ToString & "," & _
                 " DiallerSMSMiscAlarmInstall = " & chkDiallerSMSMiscAlarmInstall.Checked.ToString & "," & _
                 " DiallerSMSMiscAlarmRadioTamper = " & chkDiallerSMSMiscAlarmRadioTamper.Checked.ToString & "," & _
                 " DiallerSMSMiscAlarmRadioPanic = " & chkDiallerSMSMiscAlarmRadioPanic.Checked.ToString & "," & _
                 " DiallerSMSMiscAlarmRadioBattery = " & chkDiallerSMSMiscAlarmRadioBattery.Checked.ToString & "," & _
                 " DiallerSMSMiscAlarmSupervisionFail = " & chkDiallerSMSMiscAlarmSupervisionFail.Checked.ToString & "," & _
                 " DiallerSMSMiscAlarmPanelBattery = " & chkDiallerSMSMiscAlarmPanelBattery.Checked.ToString & "," & _
                 " DiallerSMSMiscAlarmMainsFail = " & chkDiallerSMSMiscAlarmMainsFail.Checked.ToString & "," & _
                 " DiallerSMSMiscRestoreDuress = " & chkDiallerSMSMiscRestoreDuress.Checked.ToString & "," & _
                 " DiallerSMSMiscRestoreMedical = " & chkDiallerSMSMiscRestoreMedical.Checked.ToString & "," & _
                 " DiallerSMSMiscRestorePanic = " & chkDiallerSMSMiscRestorePanic.Checked.ToString & "," & _
                 " DiallerSMSMiscRestoreFire = " & chkDiallerSMSMiscRestoreFire.Checked.ToString & "," & _
                 " DiallerSMSMiscRestorePanelTamper = " & chkDiallerSMSMiscRestorePanelTamper.Checked.ToString & "," & _
                 " DiallerSMSMiscRestoreExitTamper = " & chkDiallerSMSMiscRestoreExitTamper.Checked.ToString & "," & _
                 " DiallerSMSMiscRestoreKpadTamper = " & chkDiallerSMSMiscRestoreKpadTamper.Checked.ToString & "," & _
                 " DiallerSMSMiscRestoreInstall = " & chkDiallerSMSMiscRestoreInstall.Checked.ToString & "," & _
                 " DiallerSMSMiscRestoreRadioTamper = " & chkDiallerSMSMiscRestoreRadioTamper.Checked.ToString & "," & _
                 " DiallerSMSMiscRestoreRadioPanic = " & chkDiallerSMSMiscRestoreRadioPanic.Checked.ToString & "," & _
                 " DiallerSMSMiscRestoreRadioBattery = " & chkDiallerSMSMiscRestoreRadioBattery.Checked.ToString & "," & _
                 " DiallerSMSMiscRestoreSupervisionFail = " & chkDiallerSMSMiscRestoreSupervisionFail.Checked.ToString & "," & _
                 " DiallerSMSMiscRestorePanelBattery = " & chkDiallerSMSMiscRestorePanelBattery.Checked.ToString & "," & _
                 " DiallerSMSMiscRestoreMainsFail = " & chkDiallerSMSMiscRestoreMainsFail.Checked.ToString
        End If

        ' Appended last so it follows both branches. Its ? is filled by the parameter that is
        ' added after the command text is set.
        strSQL = strSQL & " WHERE CustomerID = ?"

        Try
            dbCommand = New OleDbCommand
            dbConnect = New OleDbConnection(strConnect)
            dbCommand.Connection = dbConnect
            dbCommand.Connection.Open()
            dbCommand.CommandText = strSQL
            ' Added to a new command each call, so exactly one parameter matches the single
            ' placeholder.
            dbCommand.Parameters.AddWithValue("@CustomerID", cCustomer.CustomerID)

            ' ExecuteNonQuery returns the number of rows affected. 0 (no row for this customer)
            ' and 2 or more (duplicate CustomerID rows) both show "Update Failed.". In the second
            ' case those rows have already been changed.
            If dbCommand.ExecuteNonQuery <> 1 Then
                MsgBox("Update Failed.", MsgBoxStyle.Critical, "Update")
            End If

            dbCommand.Connection.Close()
        Catch ex As OleDbException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SQL Error")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        Finally
            ' Disposing the connection also closes it. This covers the exception paths where the
            ' Close above is skipped.
            If dbConnect IsNot Nothing Then dbConnect.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Colours red each checkbox whose slot in CheckData.OptionsChanged is True. Colours are only
    ''' ever set to red and never reset, so calling this again after the flags clear leaves earlier
    ''' highlights in place. The array needs index 532, and index 560 when the SMS block runs.
    ''' Otherwise IndexOutOfRangeException escapes, since this method has no handler.
    ''' </summary>
    Private Sub CheckChanges()
        Dim blnValue() As Boolean

        ' Slots run in the same order as the checkbox columns. 504 to 518 are the 15 standard
        ' alarm boxes and 519 to 532 the 14 standard restore boxes. 533 to 546 are the 14 SMS
        ' alarm boxes and 547 to 560 the 14 SMS restore boxes.
        blnValue = CheckData.OptionsChanged

        If blnValue(504) Then
            chkDiallerMiscAlarmDuress.ForeColor = Color.Red
        End If

        If blnValue(505) Then
            chkDiallerMiscAlarmMedical.ForeColor = Color.Red
        End If

        If blnValue(506) Then
            chkDiallerMiscAlarmPanic.ForeColor = Color.Red
        End If

        If blnValue(507) Then
            chkDiallerMiscAlarmFire.ForeColor = Color.Red
        End If

        If blnValue(508) Then
            chkDiallerMiscAlarmPanelTamper.ForeColor = Color.Red
        End If

        If blnValue(509) Then
            chkDiallerMiscAlarmExitTamper.ForeColor = Color.Red
        End If

        If blnValue(510) Then
            chkDiallerMiscAlarmKpadTamper.ForeColor = Color.Red
        End If

        If blnValue(511) Then
            chkDiallerMiscAlarmInstall.ForeColor = Color.Red
        End If

        If blnValue(512) Then
            chkDiallerMiscAlarmRadioTamper.ForeColor = Color.Red
        End If

        If blnValue(513) Then
            chkDiallerMiscAlarmRadioPanic.ForeColor = Color.Red
        End If

        If blnValue(514) Then
            chkDiallerMiscAlarmRadioBattery.ForeColor = Color.Red
        End If

        If blnValue(515) Then
            chkDiallerMiscAlarmSupervisionFail.ForeColor = Color.Red
        End If

        If blnValue(516) Then
            chkDiallerMiscAlarmPanelBattery.ForeColor = Color.Red
        End If

        If blnValue(517) Then
            chkDiallerMiscAlarmMainsFail.ForeColor = Color.Red
        End If

        ' CBusFail is highlighted on every model, even when Load has hidden the box.
        If blnValue(518) Then
            chkDiallerMiscAlarmCBusFail.ForeColor = Color.Red
        End If

        ' Restore slots start at 519, directly after the alarm slots. There is no CBus restore, so
        ' this block has 14 slots against the 15 above.
        If blnValue(519) Then
            chkDiallerMiscRestoreDuress.ForeColor = Color.Red
        End If

        If blnValue(520) Then
            chkDiallerMiscRestoreMedical.ForeColor = Color.Red
        End If

        If blnValue(521) Then
            chkDiallerMiscRestorePanic.ForeColor = Color.Red
        End If

        If blnValue(522) Then
            chkDiallerMiscRestoreFire.ForeColor = Color.Red
        End If

        If blnValue(523) Then
            chkDiallerMiscRestorePanelTamper.ForeColor = Color.Red
        End If

        If blnValue(524) Then
            chkDiallerMiscRestoreExitTamper.ForeColor = Color.Red
        End If

        If blnValue(525) Then
            chkDiallerMiscRestoreKpadTamper.ForeColor = Color.Red
        End If

        If blnValue(526) Then
            chkDiallerMiscRestoreInstall.ForeColor = Color.Red
        End If

        If blnValue(527) Then
            chkDiallerMiscRestoreRadioTamper.ForeColor = Color.Red
        End If

        If blnValue(528) Then
            chkDiallerMiscRestoreRadioPanic.ForeColor = Color.Red
        End If

        If blnValue(529) Then
            chkDiallerMiscRestoreRadioBattery.ForeColor = Color.Red
        End If

        If blnValue(530) Then
            chkDiallerMiscRestoreSupervisionFail.ForeColor = Color.Red
        End If

        If blnValue(531) Then
            chkDiallerMiscRestorePanelBattery.ForeColor = Color.Red
        End If

        If blnValue(532) Then
            chkDiallerMiscRestoreMainsFail.ForeColor = Color.Red
        End If

        ' Same version threshold as Load and the data methods, so the SMS slots are read only when
        ' those boxes are in use. With 14 SMS alarm slots from 533, the first SMS restore slot is
        ' 533 + 14 = 547.
        If cCustomer.Version >= 100 Then
            If blnValue(533) Then
                chkDiallerSMSMiscAlarmDuress.ForeColor = Color.Red
            End If

            If blnValue(534) Then
                chkDiallerSMSMiscAlarmMedical.ForeColor = Color.Red
            End If

            If blnValue(535) Then
                chkDiallerSMSMiscAlarmPanic.ForeColor = Color.Red
            End If

            If blnValue(536) Then
                chkDiallerSMSMiscAlarmFire.ForeColor = Color.Red
            End If

            If blnValue(537) Then
                chkDiallerSMSMiscAlarmPanelTamper.ForeColor = Color.Red
            End If

            If blnValue(538) Then
                chkDiallerSMSMiscAlarmExitTamper.ForeColor = Color.Red
            End If

            If blnValue(539) Then
                chkDiallerSMSMiscAlarmKpadTamper.ForeColor = Color.Red
            End If

            If blnValue(540) Then
                chkDiallerSMSMiscAlarmInstall.ForeColor = Color.Red
            End If

            If blnValue(541) Then
                chkDiallerSMSMiscAlarmRadioTamper.ForeColor = Color.Red
            End If

            If blnValue(542) Then
                chkDiallerSMSMiscAlarmRadioPanic.ForeColor = Color.Red
            End If

            If blnValue(543) Then
                chkDiallerSMSMiscAlarmRadioBattery.ForeColor = Color.Red
            End If

            If blnValue(544) Then
                chkDiallerSMSMiscAlarmSupervisionFail.ForeColor = Color.Red
            End If

            If blnValue(545) Then
                chkDiallerSMSMiscAlarmPanelBattery.ForeColor = Color.Red
            End If

            If blnValue(546) Then
                chkDiallerSMSMiscAlarmMainsFail.ForeColor = Color.Red
            End If

            If blnValue(547) Then
                chkDiallerSMSMiscRestoreDuress.ForeColor = Color.Red
            End If

            If blnValue(548) Then
                chkDiallerSMSMiscRestoreMedical.ForeColor = Color.Red
            End If

            If blnValue(549) Then
                chkDiallerSMSMiscRestorePanic.ForeColor = Color.Red
            End If

            If blnValue(550) Then
                chkDiallerSMSMiscRestoreFire.ForeColor = Color.Red
            End If

            If blnValue(551) Then
                chkDiallerSMSMiscRestorePanelTamper.ForeColor = Color.Red
            End If

            If blnValue(552) Then
                chkDiallerSMSMiscRestoreExitTamper.ForeColor = Color.Red
            End If

            If blnValue(553) Then
                chkDiallerSMSMiscRestoreKpadTamper.ForeColor = Color.Red
            End If

            If blnValue(554) Then
                chkDiallerSMSMiscRestoreInstall.ForeColor = Color.Red
            End If

            If blnValue(555) Then
                chkDiallerSMSMiscRestoreRadioTamper.ForeColor = Color.Red
            End If

            If blnValue(556) Then
                chkDiallerSMSMiscRestoreRadioPanic.ForeColor = Color.Red
            End If

            If blnValue(557) Then
                chkDiallerSMSMiscRestoreRadioBattery.ForeColor = Color.Red
            End If

            If blnValue(558) Then
                chkDiallerSMSMiscRestoreSupervisionFail.ForeColor = Color.Red
            End If

            If blnValue(559) Then
                chkDiallerSMSMiscRestorePanelBattery.ForeColor = Color.Red
            End If

            If blnValue(560) Then
                chkDiallerSMSMiscRestoreMainsFail.ForeColor = Color.Red
            End If
        End If
    End Sub

    ''' <summary>
    ''' One handler serves every checkbox plus grpSMSReportRestores. Validated fires when focus
    ''' leaves a control and its validation passes. So tabbing through a box without changing it
    ''' still sets the flag, and the next save writes the whole row.
    ''' </summary>
    Private Sub ControlValidated(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles chkDiallerSMSMiscRestoreRadioTamper.Validated, chkDiallerSMSMiscRestoreRadioPanic.Validated, _
        chkDiallerSMSMiscRestoreRadioBattery.Validated, chkDiallerSMSMiscRestorePanelBattery.Validated, _
        chkDiallerSMSMiscRestoreMainsFail.Validated, chkDiallerSMSMiscRestoreSupervisionFail.Validated, _
        chkDiallerSMSMiscRestoreKpadTamper.Validated, chkDiallerSMSMiscRestoreInstall.Validated, _
        chkDiallerSMSMiscRestorePanic.Validated, chkDiallerSMSMiscRestoreMedical.Validated, _
        chkDiallerSMSMiscRestoreFire.Validated, chkDiallerSMSMiscRestoreExitTamper.Validated, _
        chkDiallerSMSMiscRestoreDuress.Validated, chkDiallerSMSMiscRestorePanelTamper.Validated, _
        grpSMSReportRestores.Validated, chkDiallerSMSMiscAlarmInstall.Validated, _
        chkDiallerSMSMiscAlarmExitTamper.Validated, chkDiallerSMSMiscAlarmKpadTamper.Validated, _
        chkDiallerSMSMiscAlarmSupervisionFail.Validated, chkDiallerSMSMiscAlarmRadioBattery.Validated, _
        chkDiallerSMSMiscAlarmRadioPanic.Validated, chkDiallerSMSMiscAlarmMainsFail.Validated, _
        chkDiallerSMSMiscAlarmPanelBattery.Validated, chkDiallerSMSMiscAlarmRadioTamper.Validated, _
        chkDiallerSMSMiscAlarmDuress.Validated, chkDiallerSMSMiscAlarmMedical.Validated, _
        chkDiallerSMSMiscAlarmPanic.Validated, chkDiallerSMSMiscAlarmFire.Validated, _
        chkDiallerSMSMiscAlarmPanelTamper.Validated, chkDiallerMiscRestorePanic.Validated, _
        chkDiallerMiscRestoreMainsFail.Validated, chkDiallerMiscRestorePanelBattery.Validated, _
        chkDiallerMiscRestoreRadioBattery.Validated, chkDiallerMiscRestoreRadioPanic.Validated, _
        chkDiallerMiscRestoreRadioTamper.Validated, chkDiallerMiscRestoreSupervisionFail.Validated, _
        chkDiallerMiscRestoreInstall.Validated, chkDiallerMiscRestoreKpadTamper.Validated, _
        chkDiallerMiscRestoreExitTamper.Validated, chkDiallerMiscRestorePanelTamper.Validated, _
        chkDiallerMiscRestoreMedical.Validated, chkDiallerMiscRestoreFire.Validated, _
        chkDiallerMiscRestoreDuress.Validated, chkDiallerMiscAlarmInstall.Validated, _
        chkDiallerMiscAlarmExitTamper.Validated, chkDiallerMiscAlarmKpadTamper.Validated, _
        chkDiallerMiscAlarmSupervisionFail.Validated, chkDiallerMiscAlarmRadioBattery.Validated, _
        chkDiallerMiscAlarmRadioPanic.Validated, chkDiallerMiscAlarmMainsFail.Validated, _
        chkDiallerMiscAlarmPanelBattery.Validated, chkDiallerMiscAlarmRadioTamper.Validated, chkDiallerMiscAlarmCBusFail.Validated, _
        chkDiallerMiscAlarmDuress.Validated, chkDiallerMiscAlarmMedical.Validated, chkDiallerMiscAlarmPanic.Validated, _
        chkDiallerMiscAlarmFire.Validated, chkDiallerMiscAlarmPanelTamper.Validated

        ' Cleared only by SaveFormData.
        blnDataChanged = True
    End Sub

    ''' <summary>
    ''' Validated fires only when focus moves away, so a box that was ticked and still holds focus
    ''' has not yet set blnDataChanged. Moving focus to two different boxes makes sure the current
    ''' control is left. If Duress is active, the move to Medical validates it. If Medical is
    ''' active, the second move to Duress validates it. Any other control is left at the first move,
    ''' and focus ends on Duress.
    ''' </summary>
    Private Sub EnsureValidate()
        ' With no active control there is no pending Validated event, so focus is left where it
        ' is.
        If Me.ActiveControl IsNot Nothing Then
            chkDiallerMiscAlarmMedical.Focus()
            chkDiallerMiscAlarmDuress.Focus()
        End If
    End Sub
End Class
