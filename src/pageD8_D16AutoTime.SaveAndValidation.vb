' Saves the eight automatic timer rows for the current customer and checks the numeric fields that
' feed them. The numeric text boxes accept only digits and control keys as typed. Their Validating
' handlers reject hours, minutes and warning minutes outside fixed bounds. Every input's Validated
' event sets blnDataChanged. SaveFormData is the entry point: it forces validation of the focused
' control, calls UpdateDatabase only when the flag is set, and then clears the flag.
' UpdateDatabase reads every control, builds one UPDATE per timer row, and passes all eight
' statements to clsDatabase in a single call.
Imports System.ComponentModel
Partial Public Class pageD8_D16AutoTime
    Inherits UserControl

    ''' <summary>
    ''' Builds the statements from the current values of all controls, not from changed fields only,
    ''' so every column of all eight rows is rewritten on each save even when a single checkbox
    ''' changed. The eight blocks differ only in the control index, which aux checkbox feeds
    ''' AutoTimeUsesAlternateAux, and the AutoTimeNumber in the WHERE clause. A new column must
    ''' therefore be added to every block, or the rows will be written unevenly.
    ''' </summary>
    Private Sub UpdateDatabase()
        ' Holds the statements in timer order 1 to 8. Nothing is sent to the database until all
        ' eight have been added.
        Dim lstTempSQLCommand As New List(Of String)
        ' Reused by each block, which overwrites it with a fresh UPDATE, appends its WHERE clause
        ' and adds it to the list. Numbers go through CInt(Val(...)): Val reads only the leading
        ' numeric part, so an empty box gives 0 and "12x" gives 12, and CInt rounds, so "7.6"
        ' becomes 8. Checked.ToString puts the literal words True or False into the SQL text.
        Dim strSQLUpdateCommand As String
        ' Read once and shared by all eight WHERE clauses. It is written into the SQL text as a
        ' bare number, without quotes.
        Dim strCustomerID = Globals.cCustomer.CustomerID.ToString()

        'Timer 1
        strSQLUpdateCommand = "UPDATE tblD8_D16AutoTimers SET AutoTimeMinutes = " & CInt(Val(txtAutoTime1Minutes.Text)) &
        ", AutoTimeHours = " & CInt(Val(txtAutoTime1Hours.Text)) &
        ", AutoTimeSunday = " & chkAutoTime1Sunday.Checked.ToString &
        ", AutoTimeMonday = " & chkAutoTime1Monday.Checked.ToString &
        ", AutoTimeTuesday = " & chkAutoTime1Tuesday.Checked.ToString &
        ", AutoTimeWednesday = " & chkAutoTime1Wednesday.Checked.ToString &
        ", AutoTimeThursday = " & chkAutoTime1Thursday.Checked.ToString &
        ", AutoTimeFriday = " & chkAutoTime1Friday.Checked.ToString &
        ", AutoTimeSaturday = " & chkAutoTime1Saturday.Checked.ToString &
        ", AutoTimeArea1Arm = " & chkAutoTime1Area1Arm.Checked.ToString &
        ", AutoTimeArea2Arm = " & chkAutoTime1Area2Arm.Checked.ToString &
        ", AutoTimeMonitorArm = " & chkAutoTime1MonitorArm.Checked.ToString &
        ", AutoTimeCodeEnable = " & chkAutoTime1CodeEnable.Checked.ToString &
        ", AutoTimeCodeDisable = " & chkAutoTime1CodeDisable.Checked.ToString &
        ", AutoTimeKeypadBeeps = " & chkAutoTime1KeypadBeeps.Checked.ToString &
        ", AutoTimeResetOutputBeeps = " & chkAutoTime1ResetOutputBeeps.Checked.ToString &
        ", AutoTimeExtendAutoTime = " & chkAutoTime1ExtendAutoTime.Checked.ToString &
        ", AutoTimeArea1Disarm = " & chkAutoTime1Area1Disarm.Checked.ToString &
        ", AutoTimeArea2Disarm = " & chkAutoTime1Area2Disarm.Checked.ToString &
        ", AutoTimeMonitorDisarm = " & chkAutoTime1MonitorDisarm.Checked.ToString &
        ", AutoTimeUsesAlternateAux = " & chkAutoTime1UsesAux56.Checked.ToString &
        ", AutoTimeAux1Toggle = " & chkAutoTime1Aux1Toggle.Checked.ToString &
        ", AutoTimeAux1Pulse = " & chkAutoTime1Aux1Pulse.Checked.ToString &
        ", AutoTimeAux2Toggle = " & chkAutoTime1Aux2Toggle.Checked.ToString &
        ", AutoTimeAux2Pulse = " & chkAutoTime1Aux2Pulse.Checked.ToString &
        ", AutoTimeWarningMinutes = " & CInt(Val(txtAutoTimeWarningMinutes.Text))

        ' Limits the statement to this customer's row for timer 1; if no such row exists, the
        ' UPDATE matches nothing and changes nothing. Only this statement also sets
        ' AutoTimeWarningMinutes, so the warning value is stored on row 1 alone, and rows 2 to 8
        ' keep whatever that column already holds.
        strSQLUpdateCommand = strSQLUpdateCommand & " WHERE CustomerID = " & strCustomerID & " AND AutoTimeNumber = 1"

        ' Added first, so it is the first entry in the list given to ExecuteSQLUpdateStatement.
        lstTempSQLCommand.Add(strSQLUpdateCommand)

        'Timer 2
        strSQLUpdateCommand = "UPDATE tblD8_D16AutoTimers SET AutoTimeMinutes = " & CInt(Val(txtAutoTime2Minutes.Text)) &
        ", AutoTimeHours = " & CInt(Val(txtAutoTime2Hours.Text)) &
        ", AutoTimeSunday = " & chkAutoTime2Sunday.Checked.ToString &
        ", AutoTimeMonday = " & chkAutoTime2Monday.Checked.ToString &
        ", AutoTimeTuesday = " & chkAutoTime2Tuesday.Checked.ToString &
        ", AutoTimeWednesday = " & chkAutoTime2Wednesday.Checked.ToString &
        ", AutoTimeThursday = " & chkAutoTime2Thursday.Checked.ToString &
        ", AutoTimeFriday = " & chkAutoTime2Friday.Checked.ToString &
        ", AutoTimeSaturday = " & chkAutoTime2Saturday.Checked.ToString &
        ", AutoTimeArea1Arm = " & chkAutoTime2Area1Arm.Checked.ToString &
        ", AutoTimeArea2Arm = " & chkAutoTime2Area2Arm.Checked.ToString &
        ", AutoTimeMonitorArm = " & chkAutoTime2MonitorArm.Checked.ToString &
        ", AutoTimeCodeEnable = " & chkAutoTime2CodeEnable.Checked.ToString &
        ", AutoTimeCodeDisable = " & chkAutoTime2CodeDisable.Checked.ToString &
        ", AutoTimeKeypadBeeps = " & chkAutoTime2KeypadBeeps.Checked.ToString &
        ", AutoTimeResetOutputBeeps = " & chkAutoTime2ResetOutputBeeps.Checked.ToString &
        ", AutoTimeExtendAutoTime = " & chkAutoTime2ExtendAutoTime.Checked.ToString &
        ", AutoTimeArea1Disarm = " & chkAutoTime2Area1Disarm.Checked.ToString &
        ", AutoTimeArea2Disarm = " & chkAutoTime2Area2Disarm.Checked.ToString &
        ", AutoTimeMonitorDisarm = " & chkAutoTime2MonitorDisarm.Checked.ToString &
        ", AutoTimeUsesAlternateAux = " & chkAutoTime2UsesAux56.Checked.ToString &
        ", AutoTimeAux1Toggle = " & chkAutoTime2Aux1Toggle.Checked.ToString &
        ", AutoTimeAux1Pulse = " & chkAutoTime2Aux1Pulse.Checked.ToString &
        ", AutoTimeAux2Toggle = " & chkAutoTime2Aux2Toggle.Checked.ToString &
        ", AutoTimeAux2Pulse = " & chkAutoTime2Aux2Pulse.Checked.ToString

        ' Row 2 sets the same columns as row 1 except AutoTimeWarningMinutes. Its
        ' AutoTimeUsesAlternateAux value comes from chkAutoTime2UsesAux56; timers 1 to 4 all read
        ' an Aux56 checkbox for that column.
        strSQLUpdateCommand = strSQLUpdateCommand & " WHERE CustomerID = " & strCustomerID & " AND AutoTimeNumber = 2"

        ' List position follows the timer number, but each statement picks its own row through its
        ' WHERE clause.
        lstTempSQLCommand.Add(strSQLUpdateCommand)

        'Timer 3
        strSQLUpdateCommand = "UPDATE tblD8_D16AutoTimers SET AutoTimeMinutes = " & CInt(Val(txtAutoTime3Minutes.Text)) &
        ", AutoTimeHours = " & CInt(Val(txtAutoTime3Hours.Text)) &
        ", AutoTimeSunday = " & chkAutoTime3Sunday.Checked.ToString &
        ", AutoTimeMonday = " & chkAutoTime3Monday.Checked.ToString &
        ", AutoTimeTuesday = " & chkAutoTime3Tuesday.Checked.ToString &
        ", AutoTimeWednesday = " & chkAutoTime3Wednesday.Checked.ToString &
        ", AutoTimeThursday = " & chkAutoTime3Thursday.Checked.ToString &
        ", AutoTimeFriday = " & chkAutoTime3Friday.Checked.ToString &
        ", AutoTimeSaturday = " & chkAutoTime3Saturday.Checked.ToString &
        ", AutoTimeArea1Arm = " & chkAutoTime3Area1Arm.Checked.ToString &
        ", AutoTimeArea2Arm = " & chkAutoTime3Area2Arm.Checked.ToString &
        ", AutoTimeMonitorArm = " & chkAutoTime3MonitorArm.Checked.ToString &
        ", AutoTimeCodeEnable = " & chkAutoTime3CodeEnable.Checked.ToString &
        ", AutoTimeCodeDisable = " & chkAutoTime3CodeDisable.Checked.ToString &
        ", AutoTimeKeypadBeeps = " & chkAutoTime3KeypadBeeps.Checked.ToString &
        ", AutoTimeResetOutputBeeps = " & chkAutoTime3ResetOutputBeeps.Checked.ToString &
        ", AutoTimeExtendAutoTime = " & chkAutoTime3ExtendAutoTime.Checked.ToString &
        ", AutoTimeArea1Disarm = " & chkAutoTime3Area1Disarm.Checked.ToString &
        ", AutoTimeArea2Disarm = " & chkAutoTime3Area2Disarm.Checked.ToString &
        ", AutoTimeMonitorDisarm = " & chkAutoTime3MonitorDisarm.Checked.ToString &
        ", AutoTimeUsesAlternateAux = " & chkAutoTime3UsesAux56.Checked.ToString &
        ", AutoTimeAux1Toggle = " & chkAutoTime3Aux1Toggle.Checked.ToString &
        ", AutoTimeAux1Pulse = " & chkAutoTime3Aux1Pulse.Checked.ToString &
        ", AutoTimeAux2Toggle = " & chkAutoTime3Aux2Toggle.Checked.ToString &
        ", AutoTimeAux2Pulse = " & chkAutoTime3Aux2Pulse.Checked.ToString

        ' Same pattern for row 3; only the control index and the AutoTimeNumber value change.
        strSQLUpdateCommand = strSQLUpdateCommand & " WHERE CustomerID = " & strCustomerID & " AND AutoTimeNumber = 3"

        ' Third entry; the list now holds rows 1 to 3.
        lstTempSQLCommand.Add(strSQLUpdateCommand)

        'Timer 4
        strSQLUpdateCommand = "UPDATE tblD8_D16AutoTimers SET AutoTimeMinutes = " & CInt(Val(txtAutoTime4Minutes.Text)) &
        ", AutoTimeHours = " & CInt(Val(txtAutoTime4Hours.Text)) &
        ", AutoTimeSunday = " & chkAutoTime4Sunday.Checked.ToString &
        ", AutoTimeMonday = " & chkAutoTime4Monday.Checked.ToString &
        ", AutoTimeTuesday = " & chkAutoTime4Tuesday.Checked.ToString &
        ", AutoTimeWednesday = " & chkAutoTime4Wednesday.Checked.ToString &
        ", AutoTimeThursday = " & chkAutoTime4Thursday.Checked.ToString &
        ", AutoTimeFriday = " & chkAutoTime4Friday.Checked.ToString &
        ", AutoTimeSaturday = " & chkAutoTime4Saturday.Checked.ToString &
        ", AutoTimeArea1Arm = " & chkAutoTime4Area1Arm.Checked.ToString &
        ", AutoTimeArea2Arm = " & chkAutoTime4Area2Arm.Checked.ToString &
        ", AutoTimeMonitorArm = " & chkAutoTime4MonitorArm.Checked.ToString &
        ", AutoTimeCodeEnable = " & chkAutoTime4CodeEnable.Checked.ToString &
        ", AutoTimeCodeDisable = " & chkAutoTime4CodeDisable.Checked.ToString &
        ", AutoTimeKeypadBeeps = " & chkAutoTime4KeypadBeeps.Checked.ToString &
        ", AutoTimeResetOutputBeeps = " & chkAutoTime4ResetOutputBeeps.Checked.ToString &
        ", AutoTimeExtendAutoTime = " & chkAutoTime4ExtendAutoTime.Checked.ToString &
        ", AutoTimeArea1Disarm = " & chkAutoTime4Area1Disarm.Checked.ToString &
        ", AutoTimeArea2Disarm = " & chkAutoTime4Area2Disarm.Checked.ToString &
        ", AutoTimeMonitorDisarm = " & chkAutoTime4MonitorDisarm.Checked.ToString &
        ", AutoTimeUsesAlternateAux = " & chkAutoTime4UsesAux56.Checked.ToString &
        ", AutoTimeAux1Toggle = " & chkAutoTime4Aux1Toggle.Checked.ToString &
        ", AutoTimeAux1Pulse = " & chkAutoTime4Aux1Pulse.Checked.ToString &
        ", AutoTimeAux2Toggle = " & chkAutoTime4Aux2Toggle.Checked.ToString &
        ", AutoTimeAux2Pulse = " & chkAutoTime4Aux2Pulse.Checked.ToString

        ' Row 4 is the last row whose alternate-aux column is fed by an Aux56 checkbox.
        strSQLUpdateCommand = strSQLUpdateCommand & " WHERE CustomerID = " & strCustomerID & " AND AutoTimeNumber = 4"

        ' Fourth entry, ending the group of timers that use the Aux56 checkboxes.
        lstTempSQLCommand.Add(strSQLUpdateCommand)

        'Timer 5
        strSQLUpdateCommand = "UPDATE tblD8_D16AutoTimers SET AutoTimeMinutes = " & CInt(Val(txtAutoTime5Minutes.Text)) &
        ", AutoTimeHours = " & CInt(Val(txtAutoTime5Hours.Text)) &
        ", AutoTimeSunday = " & chkAutoTime5Sunday.Checked.ToString &
        ", AutoTimeMonday = " & chkAutoTime5Monday.Checked.ToString &
        ", AutoTimeTuesday = " & chkAutoTime5Tuesday.Checked.ToString &
        ", AutoTimeWednesday = " & chkAutoTime5Wednesday.Checked.ToString &
        ", AutoTimeThursday = " & chkAutoTime5Thursday.Checked.ToString &
        ", AutoTimeFriday = " & chkAutoTime5Friday.Checked.ToString &
        ", AutoTimeSaturday = " & chkAutoTime5Saturday.Checked.ToString &
        ", AutoTimeArea1Arm = " & chkAutoTime5Area1Arm.Checked.ToString &
        ", AutoTimeArea2Arm = " & chkAutoTime5Area2Arm.Checked.ToString &
        ", AutoTimeMonitorArm = " & chkAutoTime5MonitorArm.Checked.ToString &
        ", AutoTimeCodeEnable = " & chkAutoTime5CodeEnable.Checked.ToString &
        ", AutoTimeCodeDisable = " & chkAutoTime5CodeDisable.Checked.ToString &
        ", AutoTimeKeypadBeeps = " & chkAutoTime5KeypadBeeps.Checked.ToString &
        ", AutoTimeResetOutputBeeps = " & chkAutoTime5ResetOutputBeeps.Checked.ToString &
        ", AutoTimeExtendAutoTime = " & chkAutoTime5ExtendAutoTime.Checked.ToString &
        ", AutoTimeArea1Disarm = " & chkAutoTime5Area1Disarm.Checked.ToString &
        ", AutoTimeArea2Disarm = " & chkAutoTime5Area2Disarm.Checked.ToString &
        ", AutoTimeMonitorDisarm = " & chkAutoTime5MonitorDisarm.Checked.ToString &
        ", AutoTimeUsesAlternateAux = " & chkAutoTime5UsesAux78.Checked.ToString &
        ", AutoTimeAux1Toggle = " & chkAutoTime5Aux1Toggle.Checked.ToString &
        ", AutoTimeAux1Pulse = " & chkAutoTime5Aux1Pulse.Checked.ToString &
        ", AutoTimeAux2Toggle = " & chkAutoTime5Aux2Toggle.Checked.ToString &
        ", AutoTimeAux2Pulse = " & chkAutoTime5Aux2Pulse.Checked.ToString

        ' From timer 5 on, AutoTimeUsesAlternateAux is read from a UsesAux78 checkbox instead of a
        ' UsesAux56 one, while the column name stays the same. Copying a block from one half to
        ' the other therefore means swapping that control name as well as the index.
        strSQLUpdateCommand = strSQLUpdateCommand & " WHERE CustomerID = " & strCustomerID & " AND AutoTimeNumber = 5"

        ' Fifth entry; the rest of the list follows the Aux78 pattern.
        lstTempSQLCommand.Add(strSQLUpdateCommand)

        'Timer 6
        strSQLUpdateCommand = "UPDATE tblD8_D16AutoTimers SET AutoTimeMinutes = " & CInt(Val(txtAutoTime6Minutes.Text)) &
        ", AutoTimeHours = " & CInt(Val(txtAutoTime6Hours.Text)) &
        ", AutoTimeSunday = " & chkAutoTime6Sunday.Checked.ToString &
        ", AutoTimeMonday = " & chkAutoTime6Monday.Checked.ToString &
        ", AutoTimeTuesday = " & chkAutoTime6Tuesday.Checked.ToString &
        ", AutoTimeWednesday = " & chkAutoTime6Wednesday.Checked.ToString &
        ", AutoTimeThursday = " & chkAutoTime6Thursday.Checked.ToString &
        ", AutoTimeFriday = " & chkAutoTime6Friday.Checked.ToString &
        ", AutoTimeSaturday = " & chkAutoTime6Saturday.Checked.ToString &
        ", AutoTimeArea1Arm = " & chkAutoTime6Area1Arm.Checked.ToString &
        ", AutoTimeArea2Arm = " & chkAutoTime6Area2Arm.Checked.ToString &
        ", AutoTimeMonitorArm = " & chkAutoTime6MonitorArm.Checked.ToString &
        ", AutoTimeCodeEnable = " & chkAutoTime6CodeEnable.Checked.ToString &
        ", AutoTimeCodeDisable = " & chkAutoTime6CodeDisable.Checked.ToString &
        ", AutoTimeKeypadBeeps = " & chkAutoTime6KeypadBeeps.Checked.ToString &
        ", AutoTimeResetOutputBeeps = " & chkAutoTime6ResetOutputBeeps.Checked.ToString &
        ", AutoTimeExtendAutoTime = " & chkAutoTime6ExtendAutoTime.Checked.ToString &
        ", AutoTimeArea1Disarm = " & chkAutoTime6Area1Disarm.Checked.ToString &
        ", AutoTimeArea2Disarm = " & chkAutoTime6Area2Disarm.Checked.ToString &
        ", AutoTimeMonitorDisarm = " & chkAutoTime6MonitorDisarm.Checked.ToString &
        ", AutoTimeUsesAlternateAux = " & chkAutoTime6UsesAux78.Checked.ToString &
        ", AutoTimeAux1Toggle = " & chkAutoTime6Aux1Toggle.Checked.ToString &
        ", AutoTimeAux1Pulse = " & chkAutoTime6Aux1Pulse.Checked.ToString &
        ", AutoTimeAux2Toggle = " & chkAutoTime6Aux2Toggle.Checked.ToString &
        ", AutoTimeAux2Pulse = " & chkAutoTime6Aux2Pulse.Checked.ToString

        ' Row 6 repeats the timer 5 layout with index 6 controls and AutoTimeNumber 6.
        strSQLUpdateCommand = strSQLUpdateCommand & " WHERE CustomerID = " & strCustomerID & " AND AutoTimeNumber = 6"

        ' Sixth entry in the list.
        lstTempSQLCommand.Add(strSQLUpdateCommand)

        'Timer 7
        strSQLUpdateCommand = "UPDATE tblD8_D16AutoTimers SET AutoTimeMinutes = " & CInt(Val(txtAutoTime7Minutes.Text)) &
        ", AutoTimeHours = " & CInt(Val(txtAutoTime7Hours.Text)) &
        ", AutoTimeSunday = " & chkAutoTime7Sunday.Checked.ToString &
        ", AutoTimeMonday = " & chkAutoTime7Monday.Checked.ToString &
        ", AutoTimeTuesday = " & chkAutoTime7Tuesday.Checked.ToString &
        ", AutoTimeWednesday = " & chkAutoTime7Wednesday.Checked.ToString &
        ", AutoTimeThursday = " & chkAutoTime7Thursday.Checked.ToString &
        ", AutoTimeFriday = " & chkAutoTime7Friday.Checked.ToString &
        ", AutoTimeSaturday = " & chkAutoTime7Saturday.Checked.ToString &
        ", AutoTimeArea1Arm = " & chkAutoTime7Area1Arm.Checked.ToString &
        ", AutoTimeArea2Arm = " & chkAutoTime7Area2Arm.Checked.ToString &
        ", AutoTimeMonitorArm = " & chkAutoTime7MonitorArm.Checked.ToString &
        ", AutoTimeCodeEnable = " & chkAutoTime7CodeEnable.Checked.ToString &
        ", AutoTimeCodeDisable = " & chkAutoTime7CodeDisable.Checked.ToString &
        ", AutoTimeKeypadBeeps = " & chkAutoTime7KeypadBeeps.Checked.ToString &
        ", AutoTimeResetOutputBeeps = " & chkAutoTime7ResetOutputBeeps.Checked.ToString &
        ", AutoTimeExtendAutoTime = " & chkAutoTime7ExtendAutoTime.Checked.ToString &
        ", AutoTimeArea1Disarm = " & chkAutoTime7Area1Disarm.Checked.ToString &
        ", AutoTimeArea2Disarm = " & chkAutoTime7Area2Disarm.Checked.ToString &
        ", AutoTimeMonitorDisarm = " & chkAutoTime7MonitorDisarm.Checked.ToString &
        ", AutoTimeUsesAlternateAux = " & chkAutoTime7UsesAux78.Checked.ToString &
        ", AutoTimeAux1Toggle = " & chkAutoTime7Aux1Toggle.Checked.ToString &
        ", AutoTimeAux1Pulse = " & chkAutoTime7Aux1Pulse.Checked.ToString &
        ", AutoTimeAux2Toggle = " & chkAutoTime7Aux2Toggle.Checked.ToString &
        ", AutoTimeAux2Pulse = " & chkAutoTime7Aux2Pulse.Checked.ToString

        ' Row 7 repeats the same layout with index 7 controls and AutoTimeNumber 7.
        strSQLUpdateCommand = strSQLUpdateCommand & " WHERE CustomerID = " & strCustomerID & " AND AutoTimeNumber = 7"

        ' Seventh entry in the list.
        lstTempSQLCommand.Add(strSQLUpdateCommand)

        'Timer 8
        strSQLUpdateCommand = "UPDATE tblD8_D16AutoTimers SET AutoTimeMinutes = " & CInt(Val(txtAutoTime8Minutes.Text)) &
        ", AutoTimeHours = " & CInt(Val(txtAutoTime8Hours.Text)) &
        ", AutoTimeSunday = " & chkAutoTime8Sunday.Checked.ToString &
        ", AutoTimeMonday = " & chkAutoTime8Monday.Checked.ToString &
        ", AutoTimeTuesday = " & chkAutoTime8Tuesday.Checked.ToString &
        ", AutoTimeWednesday = " & chkAutoTime8Wednesday.Checked.ToString &
        ", AutoTimeThursday = " & chkAutoTime8Thursday.Checked.ToString &
        ", AutoTimeFriday = " & chkAutoTime8Friday.Checked.ToString &
        ", AutoTimeSaturday = " & chkAutoTime8Saturday.Checked.ToString &
        ", AutoTimeArea1Arm = " & chkAutoTime8Area1Arm.Checked.ToString &
        ", AutoTimeArea2Arm = " & chkAutoTime8Area2Arm.Checked.ToString &
        ", AutoTimeMonitorArm = " & chkAutoTime8MonitorArm.Checked.ToString &
        ", AutoTimeCodeEnable = " & chkAutoTime8CodeEnable.Checked.ToString &
        ", AutoTimeCodeDisable = " & chkAutoTime8CodeDisable.Checked.ToString &
        ", AutoTimeKeypadBeeps = " & chkAutoTime8KeypadBeeps.Checked.ToString &
        ", AutoTimeResetOutputBeeps = " & chkAutoTime8ResetOutputBeeps.Checked.ToString &
        ", AutoTimeExtendAutoTime = " & chkAutoTime8ExtendAutoTime.Checked.ToString &
        ", AutoTimeArea1Disarm = " & chkAutoTime8Area1Disarm.Checked.ToString &
        ", AutoTimeArea2Disarm = " & chkAutoTime8Area2Disarm.Checked.ToString &
        ", AutoTimeMonitorDisarm = " & chkAutoTime8MonitorDisarm.Checked.ToString &
        ", AutoTimeUsesAlternateAux = " & chkAutoTime8UsesAux78.Checked.ToString &
        ", AutoTimeAux1Toggle = " & chkAutoTime8Aux1Toggle.Checked.ToString &
        ", AutoTimeAux1Pulse = " & chkAutoTime8Aux1Pulse.Checked.ToString &
        ", AutoTimeAux2Toggle = " & chkAutoTime8Aux2Toggle.Checked.ToString &
        ", AutoTimeAux2Pulse = " & chkAutoTime8Aux2Pulse.Checked.ToString

        ' Row 8 completes the set of rows for AutoTimeNumber 1 through 8.
        strSQLUpdateCommand = strSQLUpdateCommand & " WHERE CustomerID = " & strCustomerID & " AND AutoTimeNumber = 8"

        ' The list now always holds exactly eight statements, whatever was edited.
        lstTempSQLCommand.Add(strSQLUpdateCommand)

        ' All eight statements go to clsDatabase in one call, and only one Boolean comes back. The
        ' message therefore cannot name which timer's statement was involved in a failure.
        If clsDatabase.ExecuteSQLUpdateStatement(lstTempSQLCommand) = False Then
            ' The failure is only shown to the user; nothing is returned to SaveFormData, which
            ' clears blnDataChanged regardless. Retrying therefore needs some control to be
            ' validated again.
            MsgBox("Update Failed.", MsgBoxStyle.Critical, "Update")
        End If

    End Sub

    ''' <summary>
    ''' One handler for the Validated event of every timer checkbox and text box, plus the
    ''' warning-minutes box. Validated fires when a control loses focus after its Validating step
    ''' was not cancelled, even if its value did not change. The flag therefore means a control was
    ''' visited and accepted, not that a value is proven different. A control added to the page must
    ''' be listed here, or edits made only to it will not start a save.
    ''' </summary>
    Private Sub ControlValidated(sender As Object, e As EventArgs) Handles chkAutoTime1Sunday.Validated, chkAutoTime1Monday.Validated, chkAutoTime1Tuesday.Validated, chkAutoTime1Wednesday.Validated, chkAutoTime1Thursday.Validated, chkAutoTime1Friday.Validated, chkAutoTime1Saturday.Validated, txtAutoTime1Hours.Validated, txtAutoTime1Minutes.Validated,
        chkAutoTime1Area1Arm.Validated, chkAutoTime1Area2Arm.Validated, chkAutoTime1MonitorArm.Validated, chkAutoTime1CodeEnable.Validated, chkAutoTime1CodeDisable.Validated, chkAutoTime1KeypadBeeps.Validated, chkAutoTime1ResetOutputBeeps.Validated, chkAutoTime1ExtendAutoTime.Validated,
        chkAutoTime1Area1Disarm.Validated, chkAutoTime1Area2Disarm.Validated, chkAutoTime1MonitorDisarm.Validated, chkAutoTime1UsesAux56.Validated, chkAutoTime1Aux1Toggle.Validated, chkAutoTime1Aux1Pulse.Validated, chkAutoTime1Aux2Toggle.Validated, chkAutoTime1Aux2Pulse.Validated,
        chkAutoTime2Sunday.Validated, chkAutoTime2Monday.Validated, chkAutoTime2Tuesday.Validated, chkAutoTime2Wednesday.Validated, chkAutoTime2Thursday.Validated, chkAutoTime2Friday.Validated, chkAutoTime2Saturday.Validated, txtAutoTime2Hours.Validated, txtAutoTime2Minutes.Validated,
        chkAutoTime2Area1Arm.Validated, chkAutoTime2Area2Arm.Validated, chkAutoTime2MonitorArm.Validated, chkAutoTime2CodeEnable.Validated, chkAutoTime2CodeDisable.Validated, chkAutoTime2KeypadBeeps.Validated, chkAutoTime2ResetOutputBeeps.Validated, chkAutoTime2ExtendAutoTime.Validated,
        chkAutoTime2Area1Disarm.Validated, chkAutoTime2Area2Disarm.Validated, chkAutoTime2MonitorDisarm.Validated, chkAutoTime2UsesAux56.Validated, chkAutoTime2Aux1Toggle.Validated, chkAutoTime2Aux1Pulse.Validated, chkAutoTime2Aux2Toggle.Validated, chkAutoTime2Aux2Pulse.Validated,
        chkAutoTime3Sunday.Validated, chkAutoTime3Monday.Validated, chkAutoTime3Tuesday.Validated, chkAutoTime3Wednesday.Validated, chkAutoTime3Thursday.Validated, chkAutoTime3Friday.Validated, chkAutoTime3Saturday.Validated, txtAutoTime3Hours.Validated, txtAutoTime3Minutes.Validated,
        chkAutoTime3Area1Arm.Validated, chkAutoTime3Area2Arm.Validated, chkAutoTime3MonitorArm.Validated, chkAutoTime3CodeEnable.Validated, chkAutoTime3CodeDisable.Validated, chkAutoTime3KeypadBeeps.Validated, chkAutoTime3ResetOutputBeeps.Validated, chkAutoTime3ExtendAutoTime.Validated,
        chkAutoTime3Area1Disarm.Validated, chkAutoTime3Area2Disarm.Validated, chkAutoTime3MonitorDisarm.Validated, chkAutoTime3UsesAux56.Validated, chkAutoTime3Aux1Toggle.Validated, chkAutoTime3Aux1Pulse.Validated, chkAutoTime3Aux2Toggle.Validated, chkAutoTime3Aux2Pulse.Validated,
        chkAutoTime4Sunday.Validated, chkAutoTime4Monday.Validated, chkAutoTime4Tuesday.Validated, chkAutoTime4Wednesday.Validated, chkAutoTime4Thursday.Validated, chkAutoTime4Friday.Validated, chkAutoTime4Saturday.Validated, txtAutoTime4Hours.Validated, txtAutoTime4Minutes.Validated,
        chkAutoTime4Area1Arm.Validated, chkAutoTime4Area2Arm.Validated, chkAutoTime4MonitorArm.Validated, chkAutoTime4CodeEnable.Validated, chkAutoTime4CodeDisable.Validated, chkAutoTime4KeypadBeeps.Validated, chkAutoTime4ResetOutputBeeps.Validated, chkAutoTime4ExtendAutoTime.Validated,
        chkAutoTime4Area1Disarm.Validated, chkAutoTime4Area2Disarm.Validated, chkAutoTime4MonitorDisarm.Validated, chkAutoTime4UsesAux56.Validated, chkAutoTime4Aux1Toggle.Validated, chkAutoTime4Aux1Pulse.Validated, chkAutoTime4Aux2Toggle.Validated, chkAutoTime4Aux2Pulse.Validated,
        chkAutoTime5Sunday.Validated, chkAutoTime5Monday.Validated, chkAutoTime5Tuesday.Validated, chkAutoTime5Wednesday.Validated, chkAutoTime5Thursday.Validated, chkAutoTime5Friday.Validated, chkAutoTime5Saturday.Validated, txtAutoTime5Hours.Validated, txtAutoTime5Minutes.Validated,
        chkAutoTime5Area1Arm.Validated, chkAutoTime5Area2Arm.Validated, chkAutoTime5MonitorArm.Validated, chkAutoTime5CodeEnable.Validated, chkAutoTime5CodeDisable.Validated, chkAutoTime5KeypadBeeps.Validated, chkAutoTime5ResetOutputBeeps.Validated, chkAutoTime5ExtendAutoTime.Validated,
        chkAutoTime5Area1Disarm.Validated, chkAutoTime5Area2Disarm.Validated, chkAutoTime5MonitorDisarm.Validated, chkAutoTime5UsesAux78.Validated, chkAutoTime5Aux1Toggle.Validated, chkAutoTime5Aux1Pulse.Validated, chkAutoTime5Aux2Toggle.Validated, chkAutoTime5Aux2Pulse.Validated,
        chkAutoTime6Sunday.Validated, chkAutoTime6Monday.Validated, chkAutoTime6Tuesday.Validated, chkAutoTime6Wednesday.Validated, chkAutoTime6Thursday.Validated, chkAutoTime6Friday.Validated, chkAutoTime6Saturday.Validated, txtAutoTime6Hours.Validated, txtAutoTime6Minutes.Validated,
        chkAutoTime6Area1Arm.Validated, chkAutoTime6Area2Arm.Validated, chkAutoTime6MonitorArm.Validated, chkAutoTime6CodeEnable.Validated, chkAutoTime6CodeDisable.Validated, chkAutoTime6KeypadBeeps.Validated, chkAutoTime6ResetOutputBeeps.Validated, chkAutoTime6ExtendAutoTime.Validated,
        chkAutoTime6Area1Disarm.Validated, chkAutoTime6Area2Disarm.Validated, chkAutoTime6MonitorDisarm.Validated, chkAutoTime6UsesAux78.Validated, chkAutoTime6Aux1Toggle.Validated, chkAutoTime6Aux1Pulse.Validated, chkAutoTime6Aux2Toggle.Validated, chkAutoTime6Aux2Pulse.Validated,
        chkAutoTime7Sunday.Validated, chkAutoTime7Monday.Validated, chkAutoTime7Tuesday.Validated, chkAutoTime7Wednesday.Validated, chkAutoTime7Thursday.Validated, chkAutoTime7Friday.Validated, chkAutoTime7Saturday.Validated, txtAutoTime7Hours.Validated, txtAutoTime7Minutes.Validated,
        chkAutoTime7Area1Arm.Validated, chkAutoTime7Area2Arm.Validated, chkAutoTime7MonitorArm.Validated, chkAutoTime7CodeEnable.Validated, chkAutoTime7CodeDisable.Validated, chkAutoTime7KeypadBeeps.Validated, chkAutoTime7ResetOutputBeeps.Validated, chkAutoTime7ExtendAutoTime.Validated,
        chkAutoTime7Area1Disarm.Validated, chkAutoTime7Area2Disarm.Validated, chkAutoTime7MonitorDisarm.Validated, chkAutoTime7UsesAux78.Validated, chkAutoTime7Aux1Toggle.Validated, chkAutoTime7Aux1Pulse.Validated, chkAutoTime7Aux2Toggle.Validated, chkAutoTime7Aux2Pulse.Validated,
        chkAutoTime8Sunday.Validated, chkAutoTime8Monday.Validated, chkAutoTime8Tuesday.Validated, chkAutoTime8Wednesday.Validated, chkAutoTime8Thursday.Validated, chkAutoTime8Friday.Validated, chkAutoTime8Saturday.Validated, txtAutoTime8Hours.Validated, txtAutoTime8Minutes.Validated,
        chkAutoTime8Area1Arm.Validated, chkAutoTime8Area2Arm.Validated, chkAutoTime8MonitorArm.Validated, chkAutoTime8CodeEnable.Validated, chkAutoTime8CodeDisable.Validated, chkAutoTime8KeypadBeeps.Validated, chkAutoTime8ResetOutputBeeps.Validated, chkAutoTime8ExtendAutoTime.Validated,
        chkAutoTime8Area1Disarm.Validated, chkAutoTime8Area2Disarm.Validated, chkAutoTime8MonitorDisarm.Validated, chkAutoTime8UsesAux78.Validated, chkAutoTime8Aux1Toggle.Validated, chkAutoTime8Aux1Pulse.Validated, chkAutoTime8Aux2Toggle.Validated, chkAutoTime8Aux2Pulse.Validated,
        txtAutoTimeWarningMinutes.Validated
        ' This is the only place the flag is set to True; SaveFormData reads it and resets it.
        blnDataChanged = True
    End Sub

    ''' <summary>
    ''' Public save entry point for the page. When no control has been validated since the last
    ''' save, the call issues no SQL at all.
    ''' </summary>
    Public Sub SaveFormData()
        ' Validates the focused control first, so an edit still in progress raises its Validating
        ' and Validated events and sets the flag before the flag is tested. Without this step, a
        ' value typed into the last box, with focus never moved away, would not be saved. The
        ' Boolean that Validate returns is not used here.
        Me.Validate()
        ' Skips all database work unless some control has passed validation since the flag was
        ' last cleared.
        If blnDataChanged = True Then UpdateDatabase()
        ' Cleared after the attempt whether or not UpdateDatabase reported a failure, so the next
        ' call writes nothing until another control is validated.
        blnDataChanged = False
    End Sub

    ''' <summary>
    ''' Shared KeyPress filter for all seventeen numeric boxes: hours and minutes for each of the
    ''' eight timers, plus warning minutes. It sees only typed characters; text pasted into a box
    ''' does not pass through here, so the Validating range checks and the Val conversion are what
    ''' bound pasted values.
    ''' </summary>
    Private Sub UserCode_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtAutoTime1Hours.KeyPress, txtAutoTime1Minutes.KeyPress, txtAutoTime2Hours.KeyPress, txtAutoTime2Minutes.KeyPress,
        txtAutoTime3Hours.KeyPress, txtAutoTime3Minutes.KeyPress, txtAutoTime4Hours.KeyPress, txtAutoTime4Minutes.KeyPress,
        txtAutoTime5Hours.KeyPress, txtAutoTime5Minutes.KeyPress, txtAutoTime6Hours.KeyPress, txtAutoTime6Minutes.KeyPress,
        txtAutoTime7Hours.KeyPress, txtAutoTime7Minutes.KeyPress, txtAutoTime8Hours.KeyPress, txtAutoTime8Minutes.KeyPress,
        txtAutoTimeWarningMinutes.KeyPress
        'Checks to ensure that the entered data is a digit or control character.  If not, the data is not displayed
        If Not e.KeyChar Like "#" Then
            ' A non-digit is let through only if it is a control character below space. Backspace
            ' (code 8), for example, passes, so deleting still works. A letter such as 'a' (97), a
            ' minus sign, a decimal point or a space (32) fails the Like "#" test, reaches this
            ' check and is swallowed.
            If e.KeyChar >= " "c Then
                ' Marking the key as handled stops the character from being inserted into the box.
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' The minutes boxes of all eight timers share this check, with bounds 0 and 59 passed along
    ''' with the message text.
    ''' </summary>
    Private Sub txtAutoTimeMinutes_Validating(sender As Object, e As CancelEventArgs) Handles txtAutoTime1Minutes.Validating, txtAutoTime2Minutes.Validating, txtAutoTime3Minutes.Validating, txtAutoTime4Minutes.Validating, txtAutoTime5Minutes.Validating, txtAutoTime6Minutes.Validating, txtAutoTime7Minutes.Validating, txtAutoTime8Minutes.Validating
        ' ValidateNumber receives the text box itself as sender; a False result is the only case
        ' that blocks leaving the box.
        If CheckData.ValidateNumber(sender, 0, 59, "AutoTime minutes can be from 0 to 59.") = False Then
            ' Cancelling keeps focus in the box under the default AutoValidate setting and
            ' suppresses the Validated event, so ControlValidated does not set blnDataChanged for
            ' a rejected entry.
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Hours take bounds 0 and 23, so a timer meant for 6 PM is entered as 18 hours and 0 minutes.
    ''' </summary>
    Private Sub txtAutoTimeHours_Validating(sender As Object, e As CancelEventArgs) Handles txtAutoTime1Hours.Validating, txtAutoTime2Hours.Validating, txtAutoTime3Hours.Validating, txtAutoTime4Hours.Validating, txtAutoTime5Hours.Validating, txtAutoTime6Hours.Validating, txtAutoTime7Hours.Validating, txtAutoTime8Hours.Validating
        ' Checks the same way as the minutes handler, differing only in the upper bound and the
        ' message.
        If CheckData.ValidateNumber(sender, 0, 23, "AutoTime hours can be from 0 to 23.") = False Then
            ' A rejected hour behaves like a rejected minute: focus stays, and the dirty flag is
            ' not set by this control.
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' The page has a single warning-minutes box, with bounds 0 and 99. UpdateDatabase writes its
    ''' value only to timer 1's row.
    ''' </summary>
    Private Sub txtAutoTimeWMinutes_Validating(sender As Object, e As CancelEventArgs) Handles txtAutoTimeWarningMinutes.Validating
        ' The upper bound is 99, not 59, so this value is not limited to minutes within one hour.
        If CheckData.ValidateNumber(sender, 0, 99, "AutoTime warning minutes can be from 0 to 99.") = False Then
            ' Cancelling here also blocks the Validated event, so a rejected warning value does
            ' not mark the page as changed.
            e.Cancel = True
        End If
    End Sub

End Class
