' Shows and edits a stored clock setting (minute, hour, day, month, year) for the current
' customer, loading it from tblD8_D16RealTimeClock and writing it back with an UPDATE when saved.
' Every input path (text boxes, combo boxes, calendar and the current-time button) funnels through
' SetSeletedDateTime, which corrects the values, rebuilds dateSelectedDate and redraws all the
' controls from it. A re-entrancy flag stops the control events that this redraw fires from
' calling it again. The host must let Load run before RefreshFormData does anything, and should
' call SaveFormData, which writes only when an edit or a correction has set blnDataChanged.
Option Explicit On
Option Strict On

Imports System.ComponentModel.Design
Imports System.Data.OleDb
Imports System.Math
Imports System.Object
Public Class pageD8_D16RealTimeClock

  ''' <summary>
  ''' Set by user edits and by corrections in SetSeletedDateTime; SaveFormData writes to the
  ''' database only while this is True, then clears it.
  ''' </summary>
  Private blnDataChanged As Boolean
  ''' <summary>
  ''' RefreshFormData does nothing until Load has set this, so a call from the host before the page
  ''' loads is ignored.
  ''' </summary>
  Private blnFormLoaded As Boolean
  ''' <summary>
  ''' True while SetSeletedDateTime is updating the controls; the combo and calendar handlers check
  ''' it so that their change events don't call SetSeletedDateTime again.
  ''' </summary>
  Private blnChangingSelectedDateTime As Boolean

  ''' <summary>
  ''' Text of the hour or minute box when it got focus, passed to ValidateNumber when that box is
  ''' validated.
  ''' </summary>
  Private strOriginalText As String

  ''' <summary>
  ''' The single current value behind all the date and time controls; when set through
  ''' SetSeletedDateTime its seconds are always 0.
  ''' </summary>
  Private dateSelectedDate As Date

  ''' <summary>
  ''' Raised by btnUpdatePanelTime with SendTimeToProduct; the handler lives in the host.
  ''' </summary>
  Public Event UpdatePanelTime(ByVal sender As Object, ByVal UDLFuntion As clsCustomer.TalleLixFunctions)

  Private Sub pageD8_D16RealTimeClock_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    ' Must come before the RefreshFormData call below, which exits while this flag is False.
    blnFormLoaded = True ' 1. Tell the object we've loaded here

    btnSetToCurrentTime.Text = "Set To" & vbNewLine & "Current Time"

    'Set use text
    If cCustomer.Version >= 60 Then
      lblUse.Text = "The Real Time Clock is used with AutoTime and to timestamp events."
    Else
      lblUse.Text = "The Real Time Clock is used to timestamp events."
    End If

    'Change the labels according to the Customer type
    If cCustomer.Version >= 60 Then
      ' Keeps each label's designer text after its first three characters and puts a new
      ' three-character prefix in front, so every label needs at least three characters.
      lblRTCMinute.Text = "P34" & lblRTCMinute.Text.Substring(3)
      lblRTCHour.Text = "P34" & lblRTCHour.Text.Substring(3)
      lblRTCDay.Text = "P34" & lblRTCDay.Text.Substring(3)
      lblRTCMonth.Text = "P34" & lblRTCMonth.Text.Substring(3)
      lblRTCYear.Text = "P34" & lblRTCYear.Text.Substring(3)
    Else
      lblRTCMinute.Text = "P13" & lblRTCMinute.Text.Substring(3)
      lblRTCHour.Text = "P13" & lblRTCHour.Text.Substring(3)
      lblRTCDay.Text = "P13" & lblRTCDay.Text.Substring(3)
      lblRTCMonth.Text = "P13" & lblRTCMonth.Text.Substring(3)
      lblRTCYear.Text = "P13" & lblRTCYear.Text.Substring(3)
    End If

    ' The month and year lists must exist before RefreshFormData, because SetSeletedDateTime
    ' selects items in them; the day list is rebuilt there instead.
    FillComboBoxes()

    RefreshFormData()
    CheckChanges()

  End Sub

  Private Sub FillComboBoxes()

    ' Each item carries its number as Value, which the SelectedIndexChanged handlers read back.
    For iCount As Integer = 1 To 12
      cboRTCMonth.Items.Add(New ListItemNumeric(MonthName(iCount, False), iCount))
    Next
    ' Only years 2000 to 2099 are offered in the year list.
    For iCount As Integer = 2000 To 2099
      cboRTCYear.Items.Add(New ListItemNumeric(iCount.ToString, iCount))
    Next

  End Sub

  Public Sub RefreshFormData()

    If Not blnFormLoaded Then Exit Sub

    Dim strConnect As String                        'Holds our connection string
    Dim objCmd As OleDbCommand = Nothing            'As above
    Dim objRead As OleDbDataReader = Nothing        'Holds our SQL data

    Dim intRTCMinute As Integer                     'Holds first item from database
    Dim intRTCHour As Integer                       'Holds second item from database
    Dim intRTCDay As Integer                        'Holds third item from database
    Dim intRTCMonth As Integer                      'Holds forth item from database
    Dim intRTCYear As Integer                       'Holds fifth item from database


    'Get data from database and add to your controls.
    strConnect = clsDatabase.ConnectStringBuild()

    Try

      objCmd = New OleDbCommand
      objCmd.Connection = New OleDbConnection(strConnect)

      objCmd.Connection.Open()

      With objCmd

        .CommandText = "SELECT * from tblD8_D16RealTimeClock " _
                       & "WHERE CustomerID = " & cCustomer.CustomerID.ToString

        objRead = .ExecuteReader()

        ' Only the first matching row is read; if there is none, dateSelectedDate and the controls
        ' keep their earlier values.
        If objRead.Read Then

          intRTCMinute = CType(objRead.Item("RTCMinute"), Integer)
          intRTCHour = CType(objRead.Item("RTCHour"), Integer)
          intRTCDay = CType(objRead.Item("RTCDay"), Integer)
          intRTCMonth = CType(objRead.Item("RTCMonth"), Integer)
          intRTCYear = CType(objRead.Item("RTCYear"), Integer)

          ' A stored day of 0, a month outside 1 to 12 or a day past the month's end is corrected
          ' there and marks the data changed, so the next save writes the corrected values.
          SetSeletedDateTime(intRTCYear, intRTCMonth, intRTCDay, intRTCHour, intRTCMinute)

        End If

        objRead.Close()

      End With

      objCmd.Connection.Close()

    Catch objError As OleDbException

      MsgBox(objError.Message, MsgBoxStyle.Critical, "SQL Error")

    Catch objError As Exception

      MsgBox(objError.Message, MsgBoxStyle.Critical, "General Error")

    Finally

      ' The reader and connection are closed here too, so an exception thrown after they were
      ' opened still releases them.
      If objRead IsNot Nothing Then objRead.Close()
      If objCmd IsNot Nothing AndAlso objCmd.Connection IsNot Nothing Then objCmd.Connection.Close()

    End Try

  End Sub

  Private Sub UpdateDatabase()

    Dim strConnect As String                'Holds our connection string
    Dim objCmd As OleDbCommand = Nothing    'As above

    Dim strSQLNoWhere As String             'Holds our first SQL string with the correct data
    Dim strSQL As String                    'Holds our final SQL command
    Dim intRecs As Integer                  'Records affected by our save

    strConnect = clsDatabase.ConnectStringBuild()

    'Build SQL strings with variables even though some are constant, this makes
    'changing variables easier as you specify once at the top.


    strSQLNoWhere = "UPDATE tblD8_D16RealTimeClock SET "

    'This should be the last item in the normal string with a comma at the end.
    strSQLNoWhere = strSQLNoWhere & "RTCMinute = " & dateSelectedDate.Minute.ToString & ", "
    ' The text is built from the parts of dateSelectedDate; for hour 14 and minute 7 it holds
    ' "RTCMinute = 7, RTCHour = 14, ".
    strSQLNoWhere = strSQLNoWhere & "RTCHour = " & dateSelectedDate.Hour.ToString & ", "
    strSQLNoWhere = strSQLNoWhere & "RTCDay = " & dateSelectedDate.Day.ToString & ", "
    strSQLNoWhere = strSQLNoWhere & "RTCMonth = " & dateSelectedDate.Month.ToString & ", "
    strSQLNoWhere = strSQLNoWhere & "RTCYear = " & dateSelectedDate.Year.ToString

    'Build the SQL string and update the database.  Add a WHERE clause to identify
    'the record.
    strSQL = strSQLNoWhere & " WHERE CustomerID = " & cCustomer.CustomerID.ToString

    Try

      objCmd = New OleDbCommand
      objCmd.Connection = New OleDbConnection(strConnect)

      objCmd.Connection.Open()

      objCmd.CommandText = strSQL

      ' Exactly one row is expected: zero rows (no record for this customer) or more than one both
      ' show the failure message.
      intRecs = objCmd.ExecuteNonQuery()


      'Ensure records were affected.
      If intRecs <> 1 Then MsgBox("Update Failed.", CType(MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle), "Update")

      objCmd.Connection.Close()

    Catch objError As OleDbException

      MsgBox(objError.Message, MsgBoxStyle.Critical, "SQL Error")

    Catch objError As Exception

      MsgBox(objError.Message, MsgBoxStyle.Critical, "General Error")

    Finally

      If objCmd IsNot Nothing AndAlso objCmd.Connection IsNot Nothing Then objCmd.Connection.Close()

    End Try

  End Sub


  ''' <summary>
  ''' Turns a field's label red when the shared change array marks it; slots 594 to 598 map to
  ''' minute, hour, day, month and year in that order, and nothing here sets a label back to another
  ''' colour.
  ''' </summary>
  Private Sub CheckChanges()

    Dim blnChanged() As Boolean

    blnChanged = CheckData.OptionsChanged

    If blnChanged(594) Then lblRTCMinute.ForeColor = Color.Red
    If blnChanged(595) Then lblRTCHour.ForeColor = Color.Red
    If blnChanged(596) Then lblRTCDay.ForeColor = Color.Red
    If blnChanged(597) Then lblRTCMonth.ForeColor = Color.Red
    If blnChanged(598) Then lblRTCYear.ForeColor = Color.Red


  End Sub

  Private Sub btnUpdatePanelTime_Click(sender As Object, e As EventArgs) Handles btnUpdatePanelTime.Click

    ' Passes the clicked button as sender, not this page.
    RaiseEvent UpdatePanelTime(sender, clsCustomer.TalleLixFunctions.SendTimeToProduct)

  End Sub

  Private Sub SetSeletedDateTime(ByVal intYear As Integer, ByVal intMonth As Integer, ByVal intDay As Integer, ByVal intHour As Integer, ByVal intMinute As Integer)


    ' Stops a nested call made by the change events that the control updates below raise.
    If blnChangingSelectedDateTime Then Exit Sub
    blnChangingSelectedDateTime = True
    Try

    'Adjust as necessary
    If intDay = 0 Then intDay = 1 : blnDataChanged = True
    ' A day of 0 becomes 1 and a month outside 1 to 12 becomes 1, and both mark the data as
    ' changed.
    If intMonth < 1 OrElse intMonth > 12 Then intMonth = 1 : blnDataChanged = True

    Dim intMaxDay As Integer = Date.DaysInMonth(intYear, intMonth)
    ' Clamps the day to the month's length; for example, February with day 31 in a non-leap year
    ' gives intMaxDay 28, so the day becomes 28.
    If intDay > intMaxDay Then intDay = intMaxDay : blnDataChanged = True

    'Set date components
    dateSelectedDate = New Date(intYear, intMonth, intDay, intHour, intMinute, 0)

    'Set date display
    txtRTCMinute.Text = dateSelectedDate.Minute.ToString
    txtRTCHour.Text = dateSelectedDate.Hour.ToString
    ' The day list is rebuilt to hold exactly intMaxDay entries; the change events this raises are
    ' ignored because the flag is set.
    cboRTCDay.Items.Clear()
    For iCount As Integer = 1 To intMaxDay
      cboRTCDay.Items.Add(New ListItemNumeric(iCount.ToString, iCount))
    Next
    FindComboItem(cboRTCDay, dateSelectedDate.Day)
    FindComboItem(cboRTCMonth, dateSelectedDate.Month)
    FindComboItem(cboRTCYear, dateSelectedDate.Year)

    ' SetDate raises DateChanged, which the flag also suppresses.
    MonthCalendar1.SetDate(dateSelectedDate)

    lblSelectedDateTime.Text = LocRM.GetString("SelectedDateAndTime:") & " " & dateSelectedDate.ToString("f")


    Finally
      ' Clears the flag even when building the Date throws, so later edits still work.
      blnChangingSelectedDateTime = False
    End Try

  End Sub

  Private Sub btnSetToCurrentTime_Click(sender As Object, e As EventArgs) Handles btnSetToCurrentTime.Click

    ' Seconds are dropped: only year to minute are passed on, and SetSeletedDateTime rebuilds the
    ' value with 0 seconds.
    dateSelectedDate = Date.Now

    SetSeletedDateTime(dateSelectedDate.Year, dateSelectedDate.Month, dateSelectedDate.Day, dateSelectedDate.Hour, dateSelectedDate.Minute)
    blnDataChanged = True

  End Sub

  Private Sub txtRTCMinute_Validated(sender As Object, e As EventArgs) Handles txtRTCMinute.Validated

    ' Validated only runs after Validating has not cancelled, so the text has already passed the 0
    ' to 59 check.
    Dim intMinute As Integer = CInt(txtRTCMinute.Text)

    SetSeletedDateTime(dateSelectedDate.Year, dateSelectedDate.Month, dateSelectedDate.Day, dateSelectedDate.Hour, intMinute)
    blnDataChanged = True

  End Sub

  Private Sub txtRTCHour_Validated(sender As Object, e As EventArgs) Handles txtRTCHour.Validated

    Dim intHour As Integer = CInt(txtRTCHour.Text)

    SetSeletedDateTime(dateSelectedDate.Year, dateSelectedDate.Month, dateSelectedDate.Day, intHour, dateSelectedDate.Minute)
    blnDataChanged = True

  End Sub

  ''' <summary>
  ''' The combo handlers don't set blnDataChanged themselves; cboValidated does when the control
  ''' loses focus.
  ''' </summary>
  Private Sub cboRTCDay_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboRTCDay.SelectedIndexChanged

    If blnChangingSelectedDateTime Then Exit Sub

    Dim intDay As Integer = DirectCast(cboRTCDay.SelectedItem, ListItemNumeric).Value

    SetSeletedDateTime(dateSelectedDate.Year, dateSelectedDate.Month, intDay, dateSelectedDate.Hour, dateSelectedDate.Minute)

  End Sub

  Private Sub cboMonth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboRTCMonth.SelectedIndexChanged

    If blnChangingSelectedDateTime Then Exit Sub

    Dim intMonth As Integer = DirectCast(cboRTCMonth.SelectedItem, ListItemNumeric).Value

    ' The current day is kept and then clamped; for example, day 31 with April selected becomes
    ' 30.
    SetSeletedDateTime(dateSelectedDate.Year, intMonth, dateSelectedDate.Day, dateSelectedDate.Hour, dateSelectedDate.Minute)


  End Sub

  Private Sub cboRTCYear_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboRTCYear.SelectedIndexChanged

    If blnChangingSelectedDateTime Then Exit Sub

    Dim intYear As Integer = DirectCast(cboRTCYear.SelectedItem, ListItemNumeric).Value

    SetSeletedDateTime(intYear, dateSelectedDate.Month, dateSelectedDate.Day, dateSelectedDate.Hour, dateSelectedDate.Minute)

  End Sub

  Private Sub MonthCalendar1_DateChanged(sender As Object, e As DateRangeEventArgs) Handles MonthCalendar1.DateChanged

    If blnChangingSelectedDateTime Then Exit Sub

    ' The calendar supplies only the date; hour and minute come from the current value.
    SetSeletedDateTime(MonthCalendar1.SelectionStart.Year, MonthCalendar1.SelectionStart.Month, MonthCalendar1.SelectionStart.Day, dateSelectedDate.Hour, dateSelectedDate.Minute)

  End Sub

  ''' <summary>
  ''' Records the text on entry so that a failed validation can restore it.
  ''' </summary>
  Private Sub EnterTextBoxToBeValidated(sender As Object, e As EventArgs) Handles txtRTCHour.Enter, txtRTCMinute.Enter

    Dim objControl As TextBox

    objControl = CType(sender, TextBox)

    strOriginalText = objControl.Text

  End Sub
  Private Sub NumericTextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRTCHour.KeyPress, txtRTCMinute.KeyPress

    ' Lets digits and control characters such as Backspace (codes below space) through and drops
    ' every other printable key.
    If Not e.KeyChar Like "#" AndAlso e.KeyChar >= " "c Then e.Handled = True

  End Sub

  Private Sub txtRTCHour_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtRTCHour.Validating

    ' Hours must be 0 to 23; cancelling keeps focus in the box, so Validated doesn't run.
    If Not CheckData.ValidateNumber(DirectCast(sender, TextBox), 0, 23, LocRM.GetString("RTCHour_Validating"), strOriginalText) Then e.Cancel = True

  End Sub

  Private Sub txtRTCMinute_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtRTCMinute.Validating

    If Not CheckData.ValidateNumber(DirectCast(sender, TextBox), 0, 59, LocRM.GetString("RTCMinute_Validating"), strOriginalText) Then e.Cancel = True

  End Sub

  ''' <summary>
  ''' Marks the data changed once a combo or the calendar passes validation, even if its value
  ''' didn't change.
  ''' </summary>
  Private Sub cboValidated(sender As Object, e As EventArgs) Handles cboRTCYear.Validated, cboRTCMonth.Validated, cboRTCDay.Validated, MonthCalendar1.Validated
    blnDataChanged = True
  End Sub


  Friend Sub SaveFormData()

    ' Runs first so that any pending Validating and Validated of the focused control, which can
    ' set blnDataChanged, happen before the check below.
    EnsureValidate()

    If blnDataChanged Then UpdateDatabase()
    ' Cleared after every save attempt, including one that failed and showed an error message.
    blnDataChanged = False

  End Sub


  Private Sub EnsureValidate()

    Dim ctlFocus As Control

    ctlFocus = Me.ActiveControl
    If ctlFocus IsNot Nothing Then
      ' Moving focus to the button makes the control that loses focus raise its validation events.
      btnUpdatePanelTime.Focus()
    End If

  End Sub

End Class
