''' <summary>
''' Shows and edits a customer's real time clock setting, which is read from and written to
''' tblEco8RealTimeClock as separate minute, hour, day, month and year columns. Every edit path
''' (hour and minute text boxes, day, month and year combos, the calendar, the current-time button
''' and the database load) goes through SetSeletedDateTime, which clamps the values, rebuilds
''' dateSelectedDate and repaints every control. blnChangingSelectedDateTime stops the control
''' events that this repaint raises from re-entering it. blnDataChanged records unsaved edits, and
''' SaveFormData forces pending validation before writing only when that flag is set. Load must run
''' first: RefreshFormData does nothing until blnFormLoaded is true, and the month and year combos
''' are filled there.
''' </summary>
Public Class pageEco8RealTimeClock

    'Real Time Clock date and time are stored as minute, hour, day, month and year.


    ' VARIABLES AND CONSTANTS 
    ' -----------------------------------------------------------------------

    Private blnDataChanged As Boolean
    ''' <summary>
    ''' Set at the start of Load. RefreshFormData can be called from outside, and before this is set
    ''' it returns without touching the database or the controls.
    ''' </summary>
    Private blnFormLoaded As Boolean
    ''' <summary>
    ''' Re-entrancy guard. It is true while SetSeletedDateTime updates controls, so the
    ''' SelectedIndexChanged and DateChanged handlers ignore the changes it makes itself.
    ''' </summary>
    Private blnChangingSelectedDateTime As Boolean
    ''' <summary>
    ''' Text of the hour or minute box when it gained focus. It is handed to
    ''' CheckData.ValidateNumber when that box is validated.
    ''' </summary>
    Private strOriginalText As String
    ''' <summary>
    ''' The edited date and time. Every control is refreshed from it, and UpdateDatabase writes its
    ''' parts. When built in SetSeletedDateTime its seconds are always zero.
    ''' </summary>
    Private dateSelectedDate As Date

    ''' <summary>
    ''' The handler belongs to whatever hosts this page. This class only raises the event.
    ''' </summary>
    Public Event UpdatePanelTime(ByVal sender As Object, ByVal TalleLixFunction As clsCustomer.TalleLixFunctions)


    ' INITIALISATION
    ' -----------------------------------------------------------------------

    Private Sub pageEco8RealTimeClock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Must be set before RefreshFormData below, which skips everything while the flag is
        ' false.
        blnFormLoaded = True

        ' CR+LF splits the caption over two lines.
        btnSetToCurrentTime.Text = "Set To" & Chr(13) & Chr(10) & "Current Time"


        ' The combos are filled before the record is shown, so that FindComboItem has month and
        ' year items to select.
        FillComboBoxes()
        RefreshFormData()
        CheckChanges()

    End Sub

    Private Sub FillComboBoxes()

        Dim intCount As Integer

        For intCount = 1 To 12
            ' Each item shows the full month name and carries its number, 1 to 12, as the value
            ' that the month handler reads back.
            cboRTCMonth.Items.Add(New ListItemNumeric(MonthName(intCount, False), intCount))
        Next



        For intCount = 2000 To 2099
            cboRTCYear.Items.Add(New ListItemNumeric(intCount.ToString, intCount))
        Next


    End Sub

    Public Sub RefreshFormData()

        Dim strSQL As String
        Dim oleComm As OleDb.OleDbCommand = Nothing
        Dim oleDR As OleDb.OleDbDataReader = Nothing
        Dim strConnect As String

        Dim intRTCMin As Integer
        Dim intRTCHr As Integer
        Dim intRTCDay As Integer
        Dim intRTCMon As Integer
        Dim intRTCYr As Integer


        If blnFormLoaded Then

            strConnect = clsDatabase.ConnectStringBuild()

            Try
                oleComm = New OleDb.OleDbCommand With {.Connection = New OleDb.OleDbConnection(strConnect)}
                oleComm.Connection.Open()
                With oleComm

                    strSQL = "SELECT * "
                    strSQL = strSQL & "from tblEco8RealTimeClock "
                    strSQL = strSQL & "WHERE CustomerID = ?"

                    .CommandText = strSQL
                    .Parameters.AddWithValue("@CustomerID", Globals.cCustomer.CustomerID)
                    oleDR = .ExecuteReader()

                    ' Only the first matching row is used. With no row for the customer,
                    ' dateSelectedDate and the controls keep their current values.
                    If oleDR.Read Then
                        intRTCMin = oleDR("RTCMinute")
                        intRTCHr = oleDR("RTCHour")
                        intRTCDay = oleDR("RTCDay")
                        intRTCMon = oleDR("RTCMonth")
                        intRTCYr = oleDR("RTCYear")

                        ' Going through SetSeletedDateTime clamps bad stored values and shows them
                        ' in every control. A clamp sets blnDataChanged, so the corrected value is
                        ' saved on the next SaveFormData.
                        SetSeletedDateTime(intRTCYr, intRTCMon, intRTCDay, intRTCHr, intRTCMin)

                    End If

                    oleDR.Close()
                    .Connection.Close()

                End With
            Catch SQLexc As OleDb.OleDbException
                MsgBox(SQLexc.Message, MsgBoxStyle.Critical, "SQL Error")
            Catch generalexc As Exception
                MsgBox(generalexc.Message, MsgBoxStyle.Critical, "General Error")
            Finally
                ' Runs on both the normal and the exception path. It closes whatever the Try block
                ' left open.
                If oleDR IsNot Nothing Then oleDR.Close()
                If oleComm IsNot Nothing Then oleComm.Connection.Close()
            End Try


        End If

    End Sub

    Private Sub UpdateDatabase()

        Dim strSQL As String
        Dim strConnect As String
        Dim oleComm As OleDb.OleDbCommand = Nothing


        strConnect = clsDatabase.ConnectStringBuild()

        ' OleDb binds ? placeholders by position, not by name. The AddWithValue calls below must
        ' therefore follow this column order, with CustomerID last.
        strSQL = "UPDATE tblEco8RealTimeClock SET "
        strSQL = strSQL & "RTCMinute = ?, "
        strSQL = strSQL & "RTCHour = ?, "
        strSQL = strSQL & "RTCDay = ?, "
        strSQL = strSQL & "RTCMonth = ?, "


        strSQL = strSQL & "RTCYear = ?"

        strSQL = strSQL & " WHERE CustomerID = ?"


        Try
            oleComm = New OleDb.OleDbCommand With {.Connection = New OleDb.OleDbConnection(strConnect)}
            oleComm.Connection.Open()
            With oleComm
                .CommandText = strSQL
                .Parameters.AddWithValue("@RTCMinute", dateSelectedDate.Minute)
                .Parameters.AddWithValue("@RTCHour", dateSelectedDate.Hour)
                .Parameters.AddWithValue("@RTCDay", dateSelectedDate.Day)
                .Parameters.AddWithValue("@RTCMonth", dateSelectedDate.Month)
                .Parameters.AddWithValue("@RTCYear", dateSelectedDate.Year)
                .Parameters.AddWithValue("@CustomerID", Globals.cCustomer.CustomerID)
                ' Any count other than one is treated as failure, including no existing row for
                ' this customer. Setting blnDataChanged again lets a later SaveFormData retry.
                If .ExecuteNonQuery <> 1 Then
                    MsgBox("Update Failed.", MsgBoxStyle.Critical, "Update")
                    blnDataChanged = True
                End If
                .Connection.Close()
            End With
        Catch SQLexc As OleDb.OleDbException
            MsgBox(SQLexc.Message, MsgBoxStyle.Critical, "SQL Error")
            ' SaveFormData cleared the flag before calling this method, so a failed write puts it
            ' back.
            blnDataChanged = True
        Catch generalexc As Exception
            MsgBox(generalexc.Message, MsgBoxStyle.Critical, "General Error")
            blnDataChanged = True
        Finally
            If oleComm IsNot Nothing Then oleComm.Connection.Close()
        End Try

    End Sub


    Private Sub CheckChanges()

        Dim blnChanged() As Boolean

        blnChanged = CheckData.OptionsChanged

        ' A label turns red when its entry in the flag array is set. Nothing in this class resets
        ' the colour.
        If blnChanged(115) Then lblRTCMinute.ForeColor = Color.Red
        If blnChanged(116) Then lblRTCHour.ForeColor = Color.Red
        If blnChanged(117) Then lblRTCDay.ForeColor = Color.Red
        If blnChanged(118) Then lblRTCMonth.ForeColor = Color.Red
        If blnChanged(119) Then lblRTCYear.ForeColor = Color.Red

    End Sub

    Private Sub btnUpdatePanelTime_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUpdatePanelTime.Click

        RaiseEvent UpdatePanelTime(sender, clsCustomer.TalleLixFunctions.SendTimeToProduct)

    End Sub

    ''' <summary>
    ''' Central setter. It fixes a day of 0 or an out-of-range month, caps the day at the month's
    ''' length, stores the result and refreshes every control. Any correction marks the data
    ''' changed.
    ''' </summary>
    Private Sub SetSeletedDateTime(ByVal intYear As Integer, ByVal intMonth As Integer, ByVal intDay As Integer, ByVal intHour As Integer, ByVal intMinute As Integer)


        Dim intDay2 As Integer
        Dim intMaxDay As Integer


        ' A call made while the guard is set is ignored entirely, including the nested calls
        ' caused by the control updates below.
        If blnChangingSelectedDateTime = False Then

            blnChangingSelectedDateTime = True

            Try

            If intDay = 0 Then          ' shouldn't happen 
                intDay = 1
                blnDataChanged = True
            End If

            If intMonth < 1 OrElse intMonth > 12 Then
                intMonth = 1
                blnDataChanged = True
            End If

            ' For example, year 2023 and month 2 give 28, so a day of 31 becomes 28.
            intMaxDay = Date.DaysInMonth(intYear, intMonth)

            If intDay > intMaxDay Then
                intDay = intMaxDay
                blnDataChanged = True
            End If

            ' The Finally clears the guard even if this constructor throws on an out-of-range
            ' hour, minute or year.
            dateSelectedDate = New Date(intYear, intMonth, intDay, intHour, intMinute, 0)


            txtRTCMinute.Text = dateSelectedDate.Minute.ToString
            txtRTCHour.Text = dateSelectedDate.Hour.ToString


            ' The day list is rebuilt on every call because its length depends on the month and
            ' year. Moving from January to April shrinks it from 31 items to 30.
            cboRTCDay.Items.Clear()
            For intDay2 = 1 To intMaxDay
                cboRTCDay.Items.Add(New ListItemNumeric(intDay2.ToString, intDay2))
            Next
            FindComboItem(cboRTCDay, dateSelectedDate.Day)

            FindComboItem(cboRTCMonth, dateSelectedDate.Month)

            FindComboItem(cboRTCYear, dateSelectedDate.Year)

            ' SetDate raises DateChanged, which the guard turns into a no-op.
            MonthCalendar1.SetDate(dateSelectedDate)

            ' "f" gives the culture's long date with short time.
            lblSelectedDateTime.Text = "Selected Date and Time: " & dateSelectedDate.ToString("f")

            Finally
                blnChangingSelectedDateTime = False
            End Try

        End If

    End Sub

    Private Sub btnSetToCurrentTime_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSetToCurrentTime.Click

        dateSelectedDate = Date.Now
        ' Passing the parts drops the seconds of Date.Now.
        SetSeletedDateTime(dateSelectedDate.Year, dateSelectedDate.Month, dateSelectedDate.Day, dateSelectedDate.Hour, dateSelectedDate.Minute)
        ' Set after the call because SetSeletedDateTime only marks a change when it clamps a
        ' value.
        blnDataChanged = True
    End Sub


    Private Sub txtRTCMinute_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRTCMinute.Validated

        Dim intMinute As Integer

        ' Validated follows a successful Validating, which limits the text to 0 to 59. The
        ' String-to-Integer assignment relies on implicit conversion.
        intMinute = txtRTCMinute.Text
        SetSeletedDateTime(dateSelectedDate.Year, dateSelectedDate.Month, dateSelectedDate.Day, dateSelectedDate.Hour, intMinute)
        blnDataChanged = True

    End Sub

    Private Sub txtRTCHour_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRTCHour.Validated

        Dim intHour As Integer

        ' Validating has already limited the text to 0 to 23.
        intHour = txtRTCHour.Text
        SetSeletedDateTime(dateSelectedDate.Year, dateSelectedDate.Month, dateSelectedDate.Day, intHour, dateSelectedDate.Minute)
        blnDataChanged = True

    End Sub

    Private Sub cboRTCDay_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboRTCDay.SelectedIndexChanged

        Dim intDay As Integer

        If blnChangingSelectedDateTime = False Then
            ' The day number carried by the selected ListItemNumeric.
            intDay = DirectCast(cboRTCDay.SelectedItem, ListItemNumeric).Value
            SetSeletedDateTime(dateSelectedDate.Year, dateSelectedDate.Month, intDay, dateSelectedDate.Hour, dateSelectedDate.Minute)
        End If

    End Sub

    Private Sub cboMonth_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboRTCMonth.SelectedIndexChanged

        Dim intMonth As Integer

        If blnChangingSelectedDateTime = False Then
            intMonth = DirectCast(cboRTCMonth.SelectedItem, ListItemNumeric).Value
            ' The current day is kept and then clamped. For example, 31 March switched to February
            ' 2024 becomes 29 February.
            SetSeletedDateTime(dateSelectedDate.Year, intMonth, dateSelectedDate.Day, dateSelectedDate.Hour, dateSelectedDate.Minute)
        End If
    End Sub

    Private Sub cboRTCYear_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboRTCYear.SelectedIndexChanged

        Dim intYear As Integer

        If blnChangingSelectedDateTime = False Then
            intYear = DirectCast(cboRTCYear.SelectedItem, ListItemNumeric).Value
            SetSeletedDateTime(intYear, dateSelectedDate.Month, dateSelectedDate.Day, dateSelectedDate.Hour, dateSelectedDate.Minute)
        End If
        
    End Sub

    Private Sub MonthCalendar1_DateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendar1.DateChanged

        If blnChangingSelectedDateTime = False Then
            ' Only the date part of the calendar selection is used. The hour and minute come from
            ' dateSelectedDate.
            SetSeletedDateTime(MonthCalendar1.SelectionStart.Year, MonthCalendar1.SelectionStart.Month, MonthCalendar1.SelectionStart.Day, dateSelectedDate.Hour, dateSelectedDate.Minute)
        End If

    End Sub


    ' VALIDATION ROUTINES
    ' -----------------------------------------------------------------------
    Private Sub EnterTextBoxToBeValidated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRTCMinute.Enter, txtRTCHour.Enter
        ' One field serves both boxes, since only one can hold focus at a time.
        strOriginalText = DirectCast(sender, TextBox).Text
    End Sub

    Private Sub NumericTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRTCMinute.KeyPress, txtRTCHour.KeyPress
        ' Like "#" matches a single digit. Characters below space, such as Backspace, still pass
        ' so editing keys work. Any other key is swallowed.
        If Not e.KeyChar Like "#" Then
            ' not allowable character
            If Not e.KeyChar < " " Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txtRTCHour_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtRTCHour.Validating
        If Not CheckData.ValidateNumber(sender, 0, 23, "Hour is in 24 hour time format and can be from 0 to 23.", strOriginalText) Then
            ' Cancelling keeps focus in the box, and Validated does not run.
            e.Cancel = True
            Exit Sub
        End If
    End Sub
    Private Sub txtRTCMinute_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtRTCMinute.Validating
        If Not CheckData.ValidateNumber(sender, 0, 59, "Minutes can be from 0 to 59.", strOriginalText) Then
            e.Cancel = True
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' The combos and calendar mark data changed when focus leaves them, even if their value is
    ''' unchanged. Selections made by SetSeletedDateTime therefore do not mark it.
    ''' </summary>
    Private Sub cboValidated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboRTCMonth.Validated, _
    MonthCalendar1.Validated, _
    cboRTCYear.Validated, _
    cboRTCDay.Validated

        blnDataChanged = True

    End Sub

    ' SAVE DATA
    ' -----------------------------------------------------------------------
    Friend Sub SaveFormData()

        ' Moving focus runs Validating and Validated on the control being edited, so its edit can
        ' set blnDataChanged before the check below.
        EnsureValidate()
        'if one of the controls has the focus - it is potentially being validated. 
        'but if the one clicked was disabled, then worse case is the textbox will have a text box which will
        'evaluate as a proper boolean then cause the user to tab out when back in focus.

        'leverage validation off of all the controls.
        'if data has not been changed, thefore control has not been validated - call it here
        If blnDataChanged Then
            ' The flag is cleared before the update, which sets it again if the update fails.
            blnDataChanged = False
            UpdateDatabase()
        End If

    End Sub

    Private Sub EnsureValidate()
        'to ensure the control being edited gets validated, 
        'shift the focus onto a different control
        If Me.ActiveControl IsNot Nothing Then
            ' Taking focus away from the active control is what triggers its validation events.
            btnUpdatePanelTime.Focus()
        End If
    End Sub

End Class
