' Shows and edits one customer's dialler settings, held in a single row of tblD24Dialler keyed by
' cCustomer.CustomerID, on a Windows Forms user control. On Load it fills the option combos,
' copies the row into the controls, and paints red the captions of options flagged in
' OptionsChanged. Validating handlers check client codes, phone numbers and the ring count,
' restoring strOriginalValue and keeping focus when input is rejected. Validated handlers set the
' shared blnDataChanged flag. SaveFormData forces the focused control through validation and, only
' if that flag is set, writes every control back with one parameterised UPDATE. The order is
' fixed: the combos must be filled before the row is loaded, and the flag must be set before a
' save.
Partial Public Class pageD24Dialler
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Runs once when the control first loads. The order of the four steps matters for the methods
    ''' called below.
    ''' </summary>
    Private Sub pageD24Dialler_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Must be set before RefreshFormData is called, because that method returns without doing
        ' anything while this flag is False.
        blnFormLoaded = True
        ' The combos must hold their items before RefreshFormData runs, because it picks entries
        ' by their stored numeric values. Calling this a second time would add every item again.
        FillComboBoxes()
        RefreshFormData()
        ' Runs after the data load, so the red captions mark options listed in OptionsChanged
        ' regardless of the values just loaded.
        CheckChanges()
    End Sub
    ''' <summary>
    ''' Each ListItemNumeric pairs a display caption with the integer stored in the matching
    ''' tblD24Dialler column. That integer, not the list position, is what RefreshFormData looks up
    ''' and UpdateDatabase writes back.
    ''' </summary>
    Private Sub FillComboBoxes()
        ' The reporting format list depends on cCustomer.Version. Below 15 it holds values 1, 2
        ' and 3 at positions 0, 1 and 2. From 15 on it holds only 2 and 3 at positions 0 and 1, so
        ' a position never stands for a stored value.
        If cCustomer.Version < 15 Then
            cboDiallerReportingFormat.Items.Add(New ListItemNumeric("Audible Pulse format", 1))
            cboDiallerReportingFormat.Items.Add(New ListItemNumeric("Audible DTMF format", 2))
        Else
            cboDiallerReportingFormat.Items.Add(New ListItemNumeric("Audible Alarm Announcement", 2))
        End If
        ' Value 3 is added in both branches, so a stored 3 has a matching entry whatever the
        ' version.
        cboDiallerReportingFormat.Items.Add(New ListItemNumeric("Contact ID format", 3))
        ' The remaining lists are the same for every version, and their values run from 1 upwards
        ' in the order added.
        cboDiallerDialType.Items.Add(New ListItemNumeric("Dial depending on dial tone detected", 1))
        cboDiallerDialType.Items.Add(New ListItemNumeric("Dial in decadic format only", 2))
        cboDiallerDialType.Items.Add(New ListItemNumeric("Dial in V.F. format only", 3))

        cboDiallerPhoneNumberOptions.Items.Add(New ListItemNumeric("Alternate between numbers1 and 2", 1))
        cboDiallerPhoneNumberOptions.Items.Add(New ListItemNumeric("Try primary number 5 times. If fail, try secondary number 5 times", 2))
        cboDiallerPhoneNumberOptions.Items.Add(New ListItemNumeric("Dial number 1 and repeat on number 2", 3))

        cboDiallerAlarmRestoreReport.Items.Add(New ListItemNumeric("Send retores at end of siren time", 1))
        cboDiallerAlarmRestoreReport.Items.Add(New ListItemNumeric("Send restores on opening", 2))
        cboDiallerAlarmRestoreReport.Items.Add(New ListItemNumeric("Send restore report when restored", 3))
        cboDiallerAlarmRestoreReport.Items.Add(New ListItemNumeric("Do not send restores", 4))

        cboDiallerOpenCloseReport.Items.Add(New ListItemNumeric("Select open/close reports for areas on a single client code", 1))
        cboDiallerOpenCloseReport.Items.Add(New ListItemNumeric("Report only administration open/close", 2))
        cboDiallerOpenCloseReport.Items.Add(New ListItemNumeric("Open/Close reports with areas identified with separate client codes", 3))
    End Sub
    ''' <summary>
    ''' Turns a caption red for each option whose entry in OptionsChanged is True. It only sets red
    ''' and never sets any other colour, so a caption that is already red stays red.
    ''' </summary>
    Private Sub CheckChanges()
        ' Each fixed index below belongs to exactly one control. The highest index used is 617, so
        ' the array must have at least 618 elements or the lookup throws.
        Dim ID() As Boolean = OptionsChanged
        If ID(565) Then lblDiallerPhone1.ForeColor = Color.Red
        If ID(566) Then lblDiallerPhone2.ForeColor = Color.Red
        If ID(567) Then lblDiallerPhone3.ForeColor = Color.Red
        If ID(592) Then lblDiallerOpenPhoneNumber.ForeColor = Color.Red
        If ID(593) Then lblDiallerClosePhoneNumber.ForeColor = Color.Red
        If ID(571) Then lblDiallerCodeAdministrator.ForeColor = Color.Red
        If ID(572) Then lblDiallerCodeArea1.ForeColor = Color.Red
        If ID(573) Then lblDiallerCodeArea2.ForeColor = Color.Red
        If ID(574) Then lblDiallerCodeArea3.ForeColor = Color.Red
        If ID(570) Then lblDiallerReportingFormat.ForeColor = Color.Red
        If ID(569) Then lblDiallerDialType.ForeColor = Color.Red
        If ID(578) Then lblDiallerAlarmRestoreReport.ForeColor = Color.Red
        If ID(568) Then lblDiallerPhoneNumberOptions.ForeColor = Color.Red
        If ID(577) Then lblDiallerOpenCloseReport.ForeColor = Color.Red
        ' Checkboxes carry their own caption, so the checkbox itself is coloured rather than a
        ' separate label.
        If ID(582) Then chkDiallerEnableCallBack.ForeColor = Color.Red
        If ID(583) Then chkDiallerEnableUploadDownload.ForeColor = Color.Red
        If ID(584) Then chkDiallerEnableAdminAreaArming.ForeColor = Color.Red
        If ID(585) Then chkDiallerEnableArea1Arming.ForeColor = Color.Red
        If ID(586) Then chkDiallerEnableArea2Arming.ForeColor = Color.Red
        If ID(587) Then chkDiallerEnableArea3Arming.ForeColor = Color.Red
        If ID(588) Then chkDiallerEnableAux1Aux2.ForeColor = Color.Red
        If ID(589) Then chkDiallerEnableDisarmAll.ForeColor = Color.Red
        If ID(575) Then chkDiallerAlarmMultipleReport.ForeColor = Color.Red
        If ID(576) Then chkDiallerReportProgAccess.ForeColor = Color.Red
        If ID(591) Then chkDiallerEnableEasyCall.ForeColor = Color.Red
        ' The numeric text boxes are flagged through their neighbouring labels.
        If ID(590) Then lblDiallerNumberOfRings.ForeColor = Color.Red
        If ID(579) Then lblDiallerAlarmMainsFailDelay.ForeColor = Color.Red
        If ID(580) Then lblDiallerAlarmAbortDelay.ForeColor = Color.Red
        If ID(581) Then lblDiallerTestCallTime.ForeColor = Color.Red
        If ID(594) Then chkDiallerAlarmAbortZone1.ForeColor = Color.Red
        If ID(595) Then chkDiallerAlarmAbortZone2.ForeColor = Color.Red
        If ID(596) Then chkDiallerAlarmAbortZone3.ForeColor = Color.Red
        If ID(597) Then chkDiallerAlarmAbortZone4.ForeColor = Color.Red
        If ID(598) Then chkDiallerAlarmAbortZone5.ForeColor = Color.Red
        If ID(599) Then chkDiallerAlarmAbortZone6.ForeColor = Color.Red
        If ID(600) Then chkDiallerAlarmAbortZone7.ForeColor = Color.Red
        If ID(601) Then chkDiallerAlarmAbortZone8.ForeColor = Color.Red
        If ID(602) Then chkDiallerAlarmAbortZone9.ForeColor = Color.Red
        If ID(603) Then chkDiallerAlarmAbortZone10.ForeColor = Color.Red
        If ID(604) Then chkDiallerAlarmAbortZone11.ForeColor = Color.Red
        If ID(605) Then chkDiallerAlarmAbortZone12.ForeColor = Color.Red
        If ID(606) Then chkDiallerAlarmAbortZone13.ForeColor = Color.Red
        If ID(607) Then chkDiallerAlarmAbortZone14.ForeColor = Color.Red
        If ID(608) Then chkDiallerAlarmAbortZone15.ForeColor = Color.Red
        If ID(609) Then chkDiallerAlarmAbortZone16.ForeColor = Color.Red
        If ID(610) Then chkDiallerAlarmAbortZone17.ForeColor = Color.Red
        If ID(611) Then chkDiallerAlarmAbortZone18.ForeColor = Color.Red
        If ID(612) Then chkDiallerAlarmAbortZone19.ForeColor = Color.Red
        If ID(613) Then chkDiallerAlarmAbortZone20.ForeColor = Color.Red
        If ID(614) Then chkDiallerAlarmAbortZone21.ForeColor = Color.Red
        If ID(615) Then chkDiallerAlarmAbortZone22.ForeColor = Color.Red
        If ID(616) Then chkDiallerAlarmAbortZone23.ForeColor = Color.Red
        If ID(617) Then chkDiallerAlarmAbortZone24.ForeColor = Color.Red
    End Sub
    ''' <summary>
    ''' Reloads every control from this customer's tblD24Dialler row. It is also reachable from
    ''' outside the control, and calls made before Load has set blnFormLoaded do nothing.
    ''' </summary>
    Friend Sub RefreshFormData()
        If blnFormLoaded Then
            Dim cn As System.Data.OleDb.OleDbConnection = Nothing
            Dim cm As System.Data.OleDb.OleDbCommand
            Dim rs As System.Data.OleDb.OleDbDataReader = Nothing
            ' The connection string comes from clsDatabase, so this page and UpdateDatabase always
            ' open the same database.
            Dim strConnect As String = clsDatabase.ConnectStringBuild()
            Try
                cm = New System.Data.OleDb.OleDbCommand
                cn = New System.Data.OleDb.OleDbConnection(strConnect)
                cm.Connection = cn
                cm.Connection.Open()
                With cm
                    ' The customer ID is added to the SQL text as a number, so the query returns
                    ' at most the rows for that one customer.
                    .CommandText = "SELECT * from tblD24Dialler WHERE CustomerID = " & cCustomer.CustomerID.ToString
                    rs = .ExecuteReader
                End With
                ' Only the first row is read. When no row exists, every control keeps whatever
                ' value it already had.
                If rs.Read Then
                    txtDiallerPhone1.Text = rs.Item("DiallerPhone1").ToString
                    txtDiallerPhone2.Text = rs.Item("DiallerPhone2").ToString
                    txtDiallerPhone3.Text = rs.Item("DiallerPhone3").ToString
                    txtDiallerCodeAdministrator.Text = rs.Item("DiallerCodeAdministrator").ToString
                    txtDiallerCodeArea1.Text = rs.Item("DiallerCodeArea1").ToString
                    txtDiallerCodeArea2.Text = rs.Item("DiallerCodeArea2").ToString
                    txtDiallerCodeArea3.Text = rs.Item("DiallerCodeArea3").ToString
                    ' Each combo is matched by the stored integer. With the version-15 list, for
                    ' example, a stored 2 selects position 0. CInt throws on a null column, and
                    ' the general handler below then stops the fill partway through.
                    FindComboItem(cboDiallerReportingFormat, CInt(rs.Item("DiallerReportingFormat")))
                    FindComboItem(cboDiallerDialType, CInt(rs.Item("DiallerDialType")))
                    FindComboItem(cboDiallerAlarmRestoreReport, CInt(rs.Item("DiallerAlarmRestoreReport")))
                    FindComboItem(cboDiallerPhoneNumberOptions, CInt(rs.Item("DiallerPhoneNumberOptions")))
                    FindComboItem(cboDiallerOpenCloseReport, CInt(rs.Item("DiallerOpenCloseReport")))
                    ' Converting to Boolean throws on a null column. Controls after the failing
                    ' one are left unchanged, and the General Error box is shown.
                    chkDiallerAlarmMultipleReport.Checked = CType(rs.Item("DiallerAlarmMultipleReport"), Boolean)
                    chkDiallerReportProgAccess.Checked = CType(rs.Item("DiallerReportProgAccess"), Boolean)
                    chkDiallerEnableEasyCall.Checked = CType(rs.Item("DiallerEnableEasyCall"), Boolean)
                    txtDiallerOpenPhoneNumber.Text = rs.Item("DiallerOpenPhoneNumber").ToString
                    txtDiallerClosePhoneNumber.Text = rs.Item("DiallerClosePhoneNumber").ToString
                    chkDiallerEnableCallBack.Checked = CType(rs.Item("DiallerEnableCallBack"), Boolean)
                    chkDiallerEnableUploadDownload.Checked = CType(rs.Item("DiallerEnableUploadDownload"), Boolean)
                    chkDiallerEnableAdminAreaArming.Checked = CType(rs.Item("DiallerEnableAdminAreaArming"), Boolean)
                    chkDiallerEnableArea1Arming.Checked = CType(rs.Item("DiallerEnableArea1Arming"), Boolean)
                    chkDiallerEnableArea2Arming.Checked = CType(rs.Item("DiallerEnableArea2Arming"), Boolean)
                    chkDiallerEnableArea3Arming.Checked = CType(rs.Item("DiallerEnableArea3Arming"), Boolean)
                    chkDiallerEnableAux1Aux2.Checked = CType(rs.Item("DiallerEnableAux1Aux2"), Boolean)
                    chkDiallerEnableDisarmAll.Checked = CType(rs.Item("DiallerEnableDisarmAll"), Boolean)
                    ' The numeric settings are shown as text through ToString, so a null column
                    ' appears as an empty box.
                    txtDiallerNumberOfRings.Text = rs.Item("DiallerNumberOfRings").ToString
                    txtDiallerAlarmMainsFailDelay.Text = rs.Item("DiallerAlarmMainsFailDelay").ToString
                    txtDiallerAlarmAbortDelay.Text = rs.Item("DiallerAlarmAbortDelay").ToString
                    txtDiallerFirstTestCallTime.Text = rs.Item("DiallerFirstTestCallTime").ToString
                    txtDiallerTestCallTime.Text = rs.Item("DiallerTestCallTime").ToString
                    chkDiallerAlarmAbortZone1.Checked = CType(rs.Item("DiallerAlarmAbortZone1"), Boolean)
                    chkDiallerAlarmAbortZone2.Checked = CType(rs.Item("DiallerAlarmAbortZone2"), Boolean)
                    chkDiallerAlarmAbortZone3.Checked = CType(rs.Item("DiallerAlarmAbortZone3"), Boolean)
                    chkDiallerAlarmAbortZone4.Checked = CType(rs.Item("DiallerAlarmAbortZone4"), Boolean)
                    chkDiallerAlarmAbortZone5.Checked = CType(rs.Item("DiallerAlarmAbortZone5"), Boolean)
                    chkDiallerAlarmAbortZone6.Checked = CType(rs.Item("DiallerAlarmAbortZone6"), Boolean)
                    chkDiallerAlarmAbortZone7.Checked = CType(rs.Item("DiallerAlarmAbortZone7"), Boolean)
                    chkDiallerAlarmAbortZone8.Checked = CType(rs.Item("DiallerAlarmAbortZone8"), Boolean)
                    chkDiallerAlarmAbortZone9.Checked = CType(rs.Item("DiallerAlarmAbortZone9"), Boolean)
                    chkDiallerAlarmAbortZone10.Checked = CType(rs.Item("DiallerAlarmAbortZone10"), Boolean)
                    chkDiallerAlarmAbortZone11.Checked = CType(rs.Item("DiallerAlarmAbortZone11"), Boolean)
                    chkDiallerAlarmAbortZone12.Checked = CType(rs.Item("DiallerAlarmAbortZone12"), Boolean)
                    chkDiallerAlarmAbortZone13.Checked = CType(rs.Item("DiallerAlarmAbortZone13"), Boolean)
                    chkDiallerAlarmAbortZone14.Checked = CType(rs.Item("DiallerAlarmAbortZone14"), Boolean)
                    chkDiallerAlarmAbortZone15.Checked = CType(rs.Item("DiallerAlarmAbortZone15"), Boolean)
                    chkDiallerAlarmAbortZone16.Checked = CType(rs.Item("DiallerAlarmAbortZone16"), Boolean)
                    chkDiallerAlarmAbortZone17.Checked = CType(rs.Item("DiallerAlarmAbortZone17"), Boolean)
                    chkDiallerAlarmAbortZone18.Checked = CType(rs.Item("DiallerAlarmAbortZone18"), Boolean)
                    chkDiallerAlarmAbortZone19.Checked = CType(rs.Item("DiallerAlarmAbortZone19"), Boolean)
                    chkDiallerAlarmAbortZone20.Checked = CType(rs.Item("DiallerAlarmAbortZone20"), Boolean)
                    chkDiallerAlarmAbortZone21.Checked = CType(rs.Item("DiallerAlarmAbortZone21"), Boolean)
                    chkDiallerAlarmAbortZone22.Checked = CType(rs.Item("DiallerAlarmAbortZone22"), Boolean)
                    chkDiallerAlarmAbortZone23.Checked = CType(rs.Item("DiallerAlarmAbortZone23"), Boolean)
                    chkDiallerAlarmAbortZone24.Checked = CType(rs.Item("DiallerAlarmAbortZone24"), Boolean)
                End If
                ' The controls now match the database, so nothing is pending a save. This line is
                ' skipped if any read above throws, which leaves the flag as it was.
                blnDataChanged = False
                ' This closes the reader and connection on success. The Finally block closes them
                ' again to cover the error paths, and a second Close on an already closed object
                ' has no effect.
                rs.Close()
                cm.Connection.Close()
            Catch myException As System.Data.OleDb.OleDbException
                MsgBox(myException.Message, MsgBoxStyle.Critical, "SQL Error")
            Catch myException As Exception
                MsgBox(myException.Message, MsgBoxStyle.Critical, "General Error")
            Finally
                ' rs and cn start as Nothing, so these checks cover a failure that happens before
                ' either object exists.
                If rs IsNot Nothing Then rs.Close()
                If cn IsNot Nothing Then cn.Close()
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Writes every control on the page back to this customer's existing tblD24Dialler row. It only
    ''' updates and never inserts, so a customer without a row is not saved.
    ''' </summary>
    Private Sub UpdateDatabase()
        Dim SQLString As String
        Dim cn As System.Data.OleDb.OleDbConnection = Nothing
        Dim cm As System.Data.OleDb.OleDbCommand
        Dim ans As Integer
        Dim strConnect As String = clsDatabase.ConnectStringBuild()

        ' OleDb binds the ? markers by position, not by name. The 54 markers here must stay in the
        ' same order as the 54 AddWithValue calls below, and any column added here needs a
        ' parameter at the same position.
        SQLString = "UPDATE tblD24Dialler SET " & _
            "DiallerPhone1 = ?, " & _
            "DiallerPhone2 = ?, " & _
            "DiallerPhone3 = ?, " & _
            "DiallerCodeAdministrator = ?, " & _
            "DiallerCodeArea1 = ?, " & _
            "DiallerCodeArea2 = ?, " & _
            "DiallerCodeArea3 = ?, " & _
            "DiallerReportingFormat = ?, " & _
            "DiallerDialType = ?, " & _
            "DiallerAlarmRestoreReport = ?, " & _
            "DiallerPhoneNumberOptions = ?, " & _
            "DiallerOpenCloseReport = ?, " & _
            "DiallerAlarmMultipleReport = ?, " & _
            "DiallerReportProgAccess = ?, " & _
            "DiallerEnableEasyCall = ?, " & _
            "DiallerOpenPhoneNumber = ?, " & _
            "DiallerClosePhoneNumber = ?, " & _
            "DiallerEnableCallBack = ?, " & _
            "DiallerEnableUploadDownload = ?, " & _
            "DiallerEnableAdminAreaArming = ?, " & _
            "DiallerEnableArea1Arming = ?, " & _
            "DiallerEnableArea2Arming = ?, " & _
            "DiallerEnableArea3Arming = ?, " & _
            "DiallerEnableAux1Aux2 = ?, " & _
            "DiallerEnableDisarmAll = ?, " & _
            "DiallerNumberOfRings = ?, " & _
            "DiallerAlarmMainsFailDelay = ?, " & _
            "DiallerAlarmAbortDelay = ?, " & _
            "DiallerFirstTestCallTime = ?, " & _
            "DiallerTestCallTime = ?, " & _
            "DiallerAlarmAbortZone1 = ?, " & _
            "DiallerAlarmAbortZone2 = ?, " & _
            "DiallerAlarmAbortZone3 = ?, " & _
            "DiallerAlarmAbortZone4 = ?, " & _
            "DiallerAlarmAbortZone5 = ?, " & _
            "DiallerAlarmAbortZone6 = ?, " & _
            "DiallerAlarmAbortZone7 = ?, " & _
            "DiallerAlarmAbortZone8 = ?, " & _
            "DiallerAlarmAbortZone9 = ?, " & _
            "DiallerAlarmAbortZone10 = ?, " & _
            "DiallerAlarmAbortZone11 = ?, " & _
            "DiallerAlarmAbortZone12 = ?, " & _
            "DiallerAlarmAbortZone13 = ?, " & _
            "DiallerAlarmAbortZone14 = ?, " & _
            "DiallerAlarmAbortZone15 = ?, " & _
            "DiallerAlarmAbortZone16 = ?, " & _
            "DiallerAlarmAbortZone17 = ?, " & _
            "DiallerAlarmAbortZone18 = ?, " & _
            "DiallerAlarmAbortZone19 = ?, " & _
            "DiallerAlarmAbortZone20 = ?, " & _
            "DiallerAlarmAbortZone21 = ?, " & _
            "DiallerAlarmAbortZone22 = ?, " & _
            "DiallerAlarmAbortZone23 = ?, " & _
            "DiallerAlarmAbortZone24 = ?" & _
            " WHERE CustomerID = " & cCustomer.CustomerID.ToString
        ' The parameters are built before the Try. Any exception raised while building them
        ' reaches the caller instead of the message boxes below.
        cm = New System.Data.OleDb.OleDbCommand
        ' The names passed to AddWithValue only label the parameters. Swapping two calls would
        ' silently write each value into the other's column.
        With cm.Parameters
            .AddWithValue("DiallerPhone1", txtDiallerPhone1.Text)
            .AddWithValue("DiallerPhone2", txtDiallerPhone2.Text)
            .AddWithValue("DiallerPhone3", txtDiallerPhone3.Text)
            .AddWithValue("DiallerCodeAdministrator", txtDiallerCodeAdministrator.Text)
            .AddWithValue("DiallerCodeArea1", txtDiallerCodeArea1.Text)
            .AddWithValue("DiallerCodeArea2", txtDiallerCodeArea2.Text)
            .AddWithValue("DiallerCodeArea3", txtDiallerCodeArea3.Text)
            ' Each combo must have a selected ListItemNumeric here. Its Value, not its caption or
            ' position, is written back, which keeps RefreshFormData and this method in step.
            .AddWithValue("DiallerReportingFormat", CType(cboDiallerReportingFormat.SelectedItem, ListItemNumeric).Value)
            .AddWithValue("DiallerDialType", CType(cboDiallerDialType.SelectedItem, ListItemNumeric).Value)
            .AddWithValue("DiallerAlarmRestoreReport", CType(cboDiallerAlarmRestoreReport.SelectedItem, ListItemNumeric).Value)
            .AddWithValue("DiallerPhoneNumberOptions", CType(cboDiallerPhoneNumberOptions.SelectedItem, ListItemNumeric).Value)
            .AddWithValue("DiallerOpenCloseReport", CType(cboDiallerOpenCloseReport.SelectedItem, ListItemNumeric).Value)
            ' Checkbox states are passed as Boolean values for the matching Boolean columns read
            ' back in RefreshFormData.
            .AddWithValue("DiallerAlarmMultipleReport", chkDiallerAlarmMultipleReport.Checked)
            .AddWithValue("DiallerReportProgAccess", chkDiallerReportProgAccess.Checked)
            .AddWithValue("DiallerEnableEasyCall", chkDiallerEnableEasyCall.Checked)
            .AddWithValue("DiallerOpenPhoneNumber", txtDiallerOpenPhoneNumber.Text)
            .AddWithValue("DiallerClosePhoneNumber", txtDiallerClosePhoneNumber.Text)
            .AddWithValue("DiallerEnableCallBack", chkDiallerEnableCallBack.Checked)
            .AddWithValue("DiallerEnableUploadDownload", chkDiallerEnableUploadDownload.Checked)
            .AddWithValue("DiallerEnableAdminAreaArming", chkDiallerEnableAdminAreaArming.Checked)
            .AddWithValue("DiallerEnableArea1Arming", chkDiallerEnableArea1Arming.Checked)
            .AddWithValue("DiallerEnableArea2Arming", chkDiallerEnableArea2Arming.Checked)
            .AddWithValue("DiallerEnableArea3Arming", chkDiallerEnableArea3Arming.Checked)
            .AddWithValue("DiallerEnableAux1Aux2", chkDiallerEnableAux1Aux2.Checked)
            .AddWithValue("DiallerEnableDisarmAll", chkDiallerEnableDisarmAll.Checked)
            ' The ring count, delays and call times are passed as the raw text from their boxes.
            ' Any conversion to the column type is left to the provider.
            .AddWithValue("DiallerNumberOfRings", txtDiallerNumberOfRings.Text)
            .AddWithValue("DiallerAlarmMainsFailDelay", txtDiallerAlarmMainsFailDelay.Text)
            .AddWithValue("DiallerAlarmAbortDelay", txtDiallerAlarmAbortDelay.Text)
            .AddWithValue("DiallerFirstTestCallTime", txtDiallerFirstTestCallTime.Text)
            .AddWithValue("DiallerTestCallTime", txtDiallerTestCallTime.Text)
            .AddWithValue("DiallerAlarmAbortZone1", chkDiallerAlarmAbortZone1.Checked)
            .AddWithValue("DiallerAlarmAbortZone2", chkDiallerAlarmAbortZone2.Checked)
            .AddWithValue("DiallerAlarmAbortZone3", chkDiallerAlarmAbortZone3.Checked)
            .AddWithValue("DiallerAlarmAbortZone4", chkDiallerAlarmAbortZone4.Checked)
            .AddWithValue("DiallerAlarmAbortZone5", chkDiallerAlarmAbortZone5.Checked)
            .AddWithValue("DiallerAlarmAbortZone6", chkDiallerAlarmAbortZone6.Checked)
            .AddWithValue("DiallerAlarmAbortZone7", chkDiallerAlarmAbortZone7.Checked)
            .AddWithValue("DiallerAlarmAbortZone8", chkDiallerAlarmAbortZone8.Checked)
            .AddWithValue("DiallerAlarmAbortZone9", chkDiallerAlarmAbortZone9.Checked)
            .AddWithValue("DiallerAlarmAbortZone10", chkDiallerAlarmAbortZone10.Checked)
            .AddWithValue("DiallerAlarmAbortZone11", chkDiallerAlarmAbortZone11.Checked)
            .AddWithValue("DiallerAlarmAbortZone12", chkDiallerAlarmAbortZone12.Checked)
            .AddWithValue("DiallerAlarmAbortZone13", chkDiallerAlarmAbortZone13.Checked)
            .AddWithValue("DiallerAlarmAbortZone14", chkDiallerAlarmAbortZone14.Checked)
            .AddWithValue("DiallerAlarmAbortZone15", chkDiallerAlarmAbortZone15.Checked)
            .AddWithValue("DiallerAlarmAbortZone16", chkDiallerAlarmAbortZone16.Checked)
            .AddWithValue("DiallerAlarmAbortZone17", chkDiallerAlarmAbortZone17.Checked)
            .AddWithValue("DiallerAlarmAbortZone18", chkDiallerAlarmAbortZone18.Checked)
            .AddWithValue("DiallerAlarmAbortZone19", chkDiallerAlarmAbortZone19.Checked)
            .AddWithValue("DiallerAlarmAbortZone20", chkDiallerAlarmAbortZone20.Checked)
            .AddWithValue("DiallerAlarmAbortZone21", chkDiallerAlarmAbortZone21.Checked)
            .AddWithValue("DiallerAlarmAbortZone22", chkDiallerAlarmAbortZone22.Checked)
            .AddWithValue("DiallerAlarmAbortZone23", chkDiallerAlarmAbortZone23.Checked)
            .AddWithValue("DiallerAlarmAbortZone24", chkDiallerAlarmAbortZone24.Checked)
        End With
        Try
            cn = New System.Data.OleDb.OleDbConnection(strConnect)
            cm.Connection = cn
            cm.Connection.Open()
            cm.CommandText = SQLString
            ' ExecuteNonQuery returns the number of rows the UPDATE changed.
            ans = cm.ExecuteNonQuery
            ' Exactly one row is expected for the customer. Zero, meaning no row exists, or more
            ' than one both show Update Failed, but nothing is rolled back.
            If ans <> 1 Then
                MsgBox("Update Failed.", MsgBoxStyle.Critical, "Update")
            End If
            cm.Connection.Close()
        Catch myException As System.Data.OleDb.OleDbException
            MsgBox(myException.Message, MsgBoxStyle.Critical, "SQL Error")
        Catch myException As Exception
            MsgBox(myException.Message, MsgBoxStyle.Critical, "General Error")
        Finally
            If cn IsNot Nothing Then cn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' This is the save entry point for code outside the control. It first pushes any edit still in
    ''' progress through validation, then writes only if some control has been validated since the
    ''' last load or save.
    ''' </summary>
    Friend Sub SaveFormData()
        ' Without this step, a value still being typed in the focused box would not have raised
        ' Validated, so blnDataChanged could still be False and the edit would not be saved.
        EnsureValidate()
        If blnDataChanged Then UpdateDatabase()
        ' The flag is cleared even when UpdateDatabase reported a failure. A later save therefore
        ' writes again only after another control is validated.
        blnDataChanged = False
    End Sub
    ''' <summary>
    ''' Forces whatever control has focus to lose it, which makes Windows Forms raise its Validating
    ''' and Validated events.
    ''' </summary>
    Private Sub EnsureValidate()
        ' With no active control there is nothing pending, so focus is left alone.
        If Me.ActiveControl IsNot Nothing Then
            ' Two moves are needed. If zone 1 has focus, moving to zone 2 validates it. If zone 2
            ' has focus, the first call changes nothing and the second validates it. A control
            ' whose Validating sets e.Cancel keeps focus, so a rejected value is not marked as
            ' changed.
            chkDiallerAlarmAbortZone2.Focus()
            chkDiallerAlarmAbortZone1.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Shared Validated handler for every editable control on the page. Validated follows any focus
    ''' loss that passes validation, so the flag means a control was left, not that its value
    ''' differs from the database.
    ''' </summary>
    Private Sub ControlValidated(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    txtDiallerPhone1.Validated, _
    txtDiallerFirstTestCallTime.Validated, _
    chkDiallerAlarmMultipleReport.Validated, _
    cboDiallerAlarmRestoreReport.Validated, _
    txtDiallerCodeAdministrator.Validated, _
    txtDiallerCodeArea1.Validated, _
    txtDiallerClosePhoneNumber.Validated, _
    txtDiallerCodeArea2.Validated, _
    txtDiallerCodeArea3.Validated, _
    cboDiallerReportingFormat.Validated, _
    chkDiallerAlarmAbortZone24.Validated, _
    chkDiallerAlarmAbortZone23.Validated, _
    chkDiallerAlarmAbortZone22.Validated, _
    chkDiallerAlarmAbortZone21.Validated, _
    chkDiallerAlarmAbortZone20.Validated, _
    chkDiallerAlarmAbortZone19.Validated, _
    chkDiallerAlarmAbortZone18.Validated, _
    chkDiallerAlarmAbortZone17.Validated, _
    chkDiallerAlarmAbortZone16.Validated, _
    chkDiallerAlarmAbortZone15.Validated, _
    chkDiallerAlarmAbortZone14.Validated, _
    chkDiallerAlarmAbortZone13.Validated, _
    chkDiallerAlarmAbortZone12.Validated, _
    chkDiallerAlarmAbortZone11.Validated, _
    chkDiallerAlarmAbortZone10.Validated, _
    chkDiallerAlarmAbortZone9.Validated, _
    chkDiallerAlarmAbortZone8.Validated, _
    chkDiallerAlarmAbortZone7.Validated, _
    chkDiallerAlarmAbortZone6.Validated, _
    chkDiallerAlarmAbortZone5.Validated, _
    chkDiallerAlarmAbortZone4.Validated, _
    chkDiallerAlarmAbortZone3.Validated, _
    chkDiallerAlarmAbortZone2.Validated, _
    chkDiallerAlarmAbortZone1.Validated, _
    chkDiallerReportProgAccess.Validated, _
    txtDiallerPhone2.Validated, _
    txtDiallerPhone3.Validated, _
    txtDiallerNumberOfRings.Validated, _
    txtDiallerAlarmMainsFailDelay.Validated, _
    txtDiallerAlarmAbortDelay.Validated, _
    txtDiallerTestCallTime.Validated, _
    txtDiallerOpenPhoneNumber.Validated, _
    cboDiallerDialType.Validated, _
    cboDiallerPhoneNumberOptions.Validated, _
    cboDiallerOpenCloseReport.Validated, _
    chkDiallerEnableEasyCall.Validated, _
    chkDiallerEnableDisarmAll.Validated, _
    chkDiallerEnableAux1Aux2.Validated, _
    chkDiallerEnableArea3Arming.Validated, _
    chkDiallerEnableArea2Arming.Validated, _
    chkDiallerEnableArea1Arming.Validated, _
    chkDiallerEnableAdminAreaArming.Validated, _
    chkDiallerEnableUploadDownload.Validated, _
    chkDiallerEnableCallBack.Validated

        ' This is read by SaveFormData and cleared by RefreshFormData and SaveFormData.
        blnDataChanged = True
    End Sub

    ''' <summary>
    ''' Checks the four client-code boxes. The input must be exactly four characters, each one a
    ''' digit 0 to 9 or a letter B to F, in either case. Accepted input is written back in upper
    ''' case.
    ''' </summary>
    Private Sub txtDiallerClientCode_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles _
    txtDiallerCodeAdministrator.Validating, _
    txtDiallerCodeArea1.Validating, _
    txtDiallerCodeArea2.Validating, _
    txtDiallerCodeArea3.Validating
        Dim txtInput As TextBox = CType(sender, TextBox)
        Dim intCounter As Integer
        Dim blnOKToReturn As Boolean = True
        ' Upper-casing first lets lower-case b to f pass the pattern. For example, "1bcd" becomes
        ' "1BCD" and is accepted.
        Dim strInput As String = UCase(txtInput.Text)
        ' Any length other than 4 is rejected, including an empty box.
        If strInput.Length <> 4 Then
            blnOKToReturn = False
        Else
            ' Mid is 1-based, so the positions run from 1 to 4.
            For intCounter = 1 To 4
                ' A is not in the allowed range. For example, "12ab" becomes "12AB" and fails at
                ' position 3, which stops the loop at once.
                If Not Mid(strInput, intCounter, 1) Like "[0-9B-F]" Then
                    blnOKToReturn = False
                    Exit For
                End If
            Next
        End If
        ' On failure the box is put back to strOriginalValue and its text is selected, so the user
        ' can type over it.
        If Not blnOKToReturn Then
            MessageBox.Show("Client Code must be 4 digits including 0-9 and B-F.", "The number is invalid.", MessageBoxButtons.OK, MessageBoxIcon.Error)
            With txtInput
                ' Clearing undo stops Ctrl+Z from bringing back the rejected text.
                If .CanUndo Then .ClearUndo()
                .Text = strOriginalValue
                .SelectAll()
            End With
            ' Cancelling keeps focus in this box, and Validated does not fire, so blnDataChanged
            ' is not set by this control.
            e.Cancel = True
        Else
            ' Storing the upper-case form means UpdateDatabase saves "1BCD" rather than what was
            ' typed.
            txtInput.Text = strInput
        End If
    End Sub
    ''' <summary>
    ''' Checks the five phone-number boxes. Up to 18 characters are allowed, each a digit,
    ''' parenthesis, asterisk, hash or hyphen. An empty box passes, because the loop runs zero
    ''' times.
    ''' </summary>
    Private Sub txtDiallerPhoneNumber_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles _
    txtDiallerPhone1.Validating, _
    txtDiallerClosePhoneNumber.Validating, _
    txtDiallerPhone2.Validating, _
    txtDiallerPhone3.Validating, _
    txtDiallerOpenPhoneNumber.Validating
        Dim txtInput As TextBox = CType(sender, TextBox)
        Dim strNumber As String = txtInput.Text
        Dim intCounter As Integer
        Dim chrNumber As String
        Dim blnIsOKToContinue As Boolean
        Dim intLength As Integer
        blnIsOKToContinue = True
        ' The limit counts every character, hyphens included. For example, "555-1234" is 8
        ' characters long.
        intLength = strNumber.Length
        If intLength > 18 Then
            blnIsOKToContinue = False
            MessageBox.Show("The phone number can be up to 18 digits.", "Phone number too long", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2)
        Else
            ' Scanning stops at the first bad character, so only one message box is shown.
            For intCounter = 1 To intLength
                chrNumber = Mid(strNumber, intCounter, 1)
                ' The bracket class in this Like pattern accepts 0 to 9 and the characters ( * )
                ' #. The hyphen is checked separately on the next line.
                If Not chrNumber Like "[0-9(*)(#)]" Then
                    ' For example, "12 34" reaches the space at position 3, which is neither in
                    ' the class nor a hyphen, so it is rejected.
                    If chrNumber <> "-" Then
                        blnIsOKToContinue = False
                        MessageBox.Show("The number is invalid.", "Invalid Number", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
                        Exit For
                    End If
                End If
            Next
        End If
        ' Rejected input is handled as for client codes: the box is restored to strOriginalValue,
        ' its text is selected and focus is kept.
        If Not blnIsOKToContinue Then
            With txtInput
                If .CanUndo Then .ClearUndo()
                .Text = strOriginalValue
                .SelectAll()
            End With
            e.Cancel = True
        Else
            ' Accepted text is left exactly as typed. Only the undo buffer is cleared.
            txtInput.ClearUndo()
        End If
    End Sub
    ''' <summary>
    ''' The ring count must lie between 1 and 20. The range check, the message and the restore value
    ''' are all passed to ValidateNumber.
    ''' </summary>
    Private Sub txtDiallerNumberOfRings_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtDiallerNumberOfRings.Validating
        Dim txtInput As TextBox = CType(sender, TextBox)
        ' When ValidateNumber returns False, focus stays in the box, so no Validated event marks
        ' the page as changed.
        If Not ValidateNumber(txtInput, 1, 20, "Number of rings can be from 1 to 20.", strOriginalValue) Then
            e.Cancel = True
        End If
    End Sub

End Class
