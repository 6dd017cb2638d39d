Partial Public Class pageD8_D16AutoTime
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Fills the eight schedule panels for the current customer from tblD8_D16AutoTimers, one row
    ''' per AutoTimeNumber 1 to 8. Load failures are reported in a message box and are not passed to
    ''' the caller.
    ''' </summary>
    Public Sub RefreshFormData()
        ' Calls made before blnFormLoaded is set return without touching any control or the
        ' database.
        If blnFormLoaded Then
            ' The query text is built once and handed to FillDataTable, and dt is read only on the
            ' path where that call returns True.
            Dim strSQL As String
            ' The ID is kept as text because the same string is passed to
            ' CreateRecordIfNotExisting and also joined into the SQL, so both steps act on the
            ' same customer.
            Dim strCustomerID As String
            ' A new table on each call keeps rows from an earlier customer out of the Select
            ' filters below.
            Dim dt As New DataTable
            ' One variable serves all eight schedules. Each block reassigns it from its own Select
            ' before reading any column, so a block never reads another schedule's row.
            Dim dr As DataRow

            ' The customer is read once per call, so the page shows whichever customer
            ' Globals.cCustomer holds at this moment. After the current customer changes, this
            ' method must run again before the panels match.
            strCustomerID = Globals.cCustomer.CustomerID.ToString

            ' Create blank record if none exist
            clsDatabase.CreateRecordIfNotExisting(PageTable, strCustomerID)

            ' The customer ID is inserted as text without quotes. All of the customer's schedules
            ' come back in one query, and the eight rows are told apart only by AutoTimeNumber,
            ' matched in memory below.
            strSQL = "SELECT * from tblD8_D16AutoTimers WHERE CustomerID = " & strCustomerID

            ' When the query fails, only a generic message is shown and every control keeps its
            ' previous value.
            If clsDatabase.FillDataTable(dt, strSQL) Then
                ' One Try covers all eight schedules, so any failure abandons the rest of the load
                ' rather than skipping only the bad schedule.
                Try
                    ' Auto Time 1
                    dr = dt.Select("AutoTimeNumber = 1")(0)
                    ' ToString turns DBNull into an empty box instead of failing. It also writes
                    ' the number unpadded, so 5 minutes shows as "5", not "05".
                    txtAutoTime1Minutes.Text = dr.Item("AutoTimeMinutes").ToString
                    ' Hours and minutes are separate columns shown in separate boxes and are never
                    ' combined here. For example, stored hours 7 and minutes 30 show as "7" and
                    ' "30". No range check is made, so a stored 25 would also show as is.
                    txtAutoTime1Hours.Text = dr.Item("AutoTimeHours").ToString
                    ' Checked takes the column through an implicit Object-to-Boolean conversion. A
                    ' DBNull value throws InvalidCastException and stops the load here, with the
                    ' earlier controls already updated.
                    chkAutoTime1Sunday.Checked = dr.Item("AutoTimeSunday")
                    ' Each weekday has its own Boolean column, read from Sunday to Saturday. A
                    ' cast failure on Wednesday would leave Sunday to Tuesday set for this
                    ' schedule and Thursday onward unchanged from the last load.
                    chkAutoTime1Monday.Checked = dr.Item("AutoTimeMonday")
                    chkAutoTime1Tuesday.Checked = dr.Item("AutoTimeTuesday")
                    chkAutoTime1Wednesday.Checked = dr.Item("AutoTimeWednesday")
                    chkAutoTime1Thursday.Checked = dr.Item("AutoTimeThursday")
                    chkAutoTime1Friday.Checked = dr.Item("AutoTimeFriday")
                    ' Saturday is the last day flag. A row with all seven days False loads without
                    ' error and shows no day checked.
                    chkAutoTime1Saturday.Checked = dr.Item("AutoTimeSaturday")
                    ' Arm and disarm flags are loaded independently, and nothing here stops a
                    ' schedule from showing both for the same area.
                    chkAutoTime1Area1Arm.Checked = dr.Item("AutoTimeArea1Arm")
                    ' Area 2 has its own arm column, so one schedule can arm area 1, area 2, both
                    ' or neither.
                    chkAutoTime1Area2Arm.Checked = dr.Item("AutoTimeArea2Arm")
                    ' The monitor arm flag is a third arm target read the same way, with no link
                    ' to the two area flags.
                    chkAutoTime1MonitorArm.Checked = dr.Item("AutoTimeMonitorArm")
                    ' Code enable and code disable come from two columns, like arm and disarm, so
                    ' both boxes can show checked for one schedule.
                    chkAutoTime1CodeEnable.Checked = dr.Item("AutoTimeCodeEnable")
                    chkAutoTime1CodeDisable.Checked = dr.Item("AutoTimeCodeDisable")
                    ' Keypad beeps and reset output beeps are separate flags, and setting one box
                    ' here never changes the other.
                    chkAutoTime1KeypadBeeps.Checked = dr.Item("AutoTimeKeypadBeeps")
                    chkAutoTime1ResetOutputBeeps.Checked = dr.Item("AutoTimeResetOutputBeeps")
                    ' The extend flag is loaded as a plain checkbox, and this method does not tie
                    ' it to the hours or minutes boxes.
                    chkAutoTime1ExtendAutoTime.Checked = dr.Item("AutoTimeExtendAutoTime")
                    ' The disarm flags are read after the code, beep and extend flags rather than
                    ' next to the arm flags. The order matters only for which controls are already
                    ' updated when a cast fails partway through.
                    chkAutoTime1Area1Disarm.Checked = dr.Item("AutoTimeArea1Disarm")
                    chkAutoTime1Area2Disarm.Checked = dr.Item("AutoTimeArea2Disarm")
                    chkAutoTime1MonitorDisarm.Checked = dr.Item("AutoTimeMonitorDisarm")
                    ' The same AutoTimeUsesAlternateAux column feeds the UsesAux56 box for
                    ' schedules 1 to 4 and the UsesAux78 box for schedules 5 to 8. A block copied
                    ' between those ranges needs its control name changed.
                    chkAutoTime1UsesAux56.Checked = dr.Item("AutoTimeUsesAlternateAux")
                    ' The Aux1 and Aux2 columns go into the same boxes whatever the alternate-aux
                    ' flag holds. This method does not change which outputs those boxes stand for.
                    chkAutoTime1Aux1Toggle.Checked = dr.Item("AutoTimeAux1Toggle")
                    ' Toggle and pulse for an output are separate columns, so both boxes may show
                    ' checked at once.
                    chkAutoTime1Aux1Pulse.Checked = dr.Item("AutoTimeAux1Pulse")
                    ' The Aux2 pair is read the same way as the Aux1 pair, with toggle first and
                    ' then pulse.
                    chkAutoTime1Aux2Toggle.Checked = dr.Item("AutoTimeAux2Toggle")
                    ' This is the last per-schedule column. Later blocks end at this same column,
                    ' and only schedule 1 then reads a shared field.
                    chkAutoTime1Aux2Pulse.Checked = dr.Item("AutoTimeAux2Pulse")
                    ' The warning minutes box is shared by all eight schedules and is read only
                    ' from schedule 1's row. The same column in rows 2 to 8 is never shown here.
                    txtAutoTimeWarningMinutes.Text = dr.Item("AutoTimeWarningMinutes").ToString

                    ' Auto Time 2
                    dr = dt.Select("AutoTimeNumber = 2")(0)
                    ' Schedule 2 reads the same column names as schedule 1 from a different row.
                    ' If several rows share number 2, only the first row Select returns is shown
                    ' and the others are ignored.
                    txtAutoTime2Minutes.Text = dr.Item("AutoTimeMinutes").ToString
                    txtAutoTime2Hours.Text = dr.Item("AutoTimeHours").ToString
                    ' Columns are read by name, so a renamed or missing column raises an
                    ' ArgumentException from DataRow.Item, which the Catch below reports, and the
                    ' remaining schedules are left as they were.
                    chkAutoTime2Sunday.Checked = dr.Item("AutoTimeSunday")
                    chkAutoTime2Monday.Checked = dr.Item("AutoTimeMonday")
                    chkAutoTime2Tuesday.Checked = dr.Item("AutoTimeTuesday")
                    chkAutoTime2Wednesday.Checked = dr.Item("AutoTimeWednesday")
                    chkAutoTime2Thursday.Checked = dr.Item("AutoTimeThursday")
                    chkAutoTime2Friday.Checked = dr.Item("AutoTimeFriday")
                    chkAutoTime2Saturday.Checked = dr.Item("AutoTimeSaturday")
                    chkAutoTime2Area1Arm.Checked = dr.Item("AutoTimeArea1Arm")
                    chkAutoTime2Area2Arm.Checked = dr.Item("AutoTimeArea2Arm")
                    chkAutoTime2MonitorArm.Checked = dr.Item("AutoTimeMonitorArm")
                    chkAutoTime2CodeEnable.Checked = dr.Item("AutoTimeCodeEnable")
                    chkAutoTime2CodeDisable.Checked = dr.Item("AutoTimeCodeDisable")
                    chkAutoTime2KeypadBeeps.Checked = dr.Item("AutoTimeKeypadBeeps")
                    chkAutoTime2ResetOutputBeeps.Checked = dr.Item("AutoTimeResetOutputBeeps")
                    chkAutoTime2ExtendAutoTime.Checked = dr.Item("AutoTimeExtendAutoTime")
                    chkAutoTime2Area1Disarm.Checked = dr.Item("AutoTimeArea1Disarm")
                    chkAutoTime2Area2Disarm.Checked = dr.Item("AutoTimeArea2Disarm")
                    chkAutoTime2MonitorDisarm.Checked = dr.Item("AutoTimeMonitorDisarm")
                    ' Schedules 2 to 4 still write this flag to a UsesAux56 box, the same as
                    ' schedule 1.
                    chkAutoTime2UsesAux56.Checked = dr.Item("AutoTimeUsesAlternateAux")
                    chkAutoTime2Aux1Toggle.Checked = dr.Item("AutoTimeAux1Toggle")
                    chkAutoTime2Aux1Pulse.Checked = dr.Item("AutoTimeAux1Pulse")
                    chkAutoTime2Aux2Toggle.Checked = dr.Item("AutoTimeAux2Toggle")
                    ' Schedule 2 ends here. A failure in the next Select leaves schedules 1 and 2
                    ' freshly loaded and schedules 3 to 8 showing their previous values.
                    chkAutoTime2Aux2Pulse.Checked = dr.Item("AutoTimeAux2Pulse")

                    ' Auto Time 3
                    dr = dt.Select("AutoTimeNumber = 3")(0)
                    ' Each block from here to schedule 8 repeats schedule 2 with only the filter
                    ' number and control names changed. A column added to the table must be added
                    ' to all eight blocks to appear on every panel.
                    txtAutoTime3Minutes.Text = dr.Item("AutoTimeMinutes").ToString
                    txtAutoTime3Hours.Text = dr.Item("AutoTimeHours").ToString
                    chkAutoTime3Sunday.Checked = dr.Item("AutoTimeSunday")
                    chkAutoTime3Monday.Checked = dr.Item("AutoTimeMonday")
                    chkAutoTime3Tuesday.Checked = dr.Item("AutoTimeTuesday")
                    chkAutoTime3Wednesday.Checked = dr.Item("AutoTimeWednesday")
                    chkAutoTime3Thursday.Checked = dr.Item("AutoTimeThursday")
                    chkAutoTime3Friday.Checked = dr.Item("AutoTimeFriday")
                    chkAutoTime3Saturday.Checked = dr.Item("AutoTimeSaturday")
                    chkAutoTime3Area1Arm.Checked = dr.Item("AutoTimeArea1Arm")
                    chkAutoTime3Area2Arm.Checked = dr.Item("AutoTimeArea2Arm")
                    chkAutoTime3MonitorArm.Checked = dr.Item("AutoTimeMonitorArm")
                    chkAutoTime3CodeEnable.Checked = dr.Item("AutoTimeCodeEnable")
                    chkAutoTime3CodeDisable.Checked = dr.Item("AutoTimeCodeDisable")
                    chkAutoTime3KeypadBeeps.Checked = dr.Item("AutoTimeKeypadBeeps")
                    chkAutoTime3ResetOutputBeeps.Checked = dr.Item("AutoTimeResetOutputBeeps")
                    chkAutoTime3ExtendAutoTime.Checked = dr.Item("AutoTimeExtendAutoTime")
                    chkAutoTime3Area1Disarm.Checked = dr.Item("AutoTimeArea1Disarm")
                    chkAutoTime3Area2Disarm.Checked = dr.Item("AutoTimeArea2Disarm")
                    chkAutoTime3MonitorDisarm.Checked = dr.Item("AutoTimeMonitorDisarm")
                    chkAutoTime3UsesAux56.Checked = dr.Item("AutoTimeUsesAlternateAux")
                    chkAutoTime3Aux1Toggle.Checked = dr.Item("AutoTimeAux1Toggle")
                    chkAutoTime3Aux1Pulse.Checked = dr.Item("AutoTimeAux1Pulse")
                    chkAutoTime3Aux2Toggle.Checked = dr.Item("AutoTimeAux2Toggle")
                    ' Schedule 3 ends with the same Aux2 pulse column as the others, and no shared
                    ' field is read here.
                    chkAutoTime3Aux2Pulse.Checked = dr.Item("AutoTimeAux2Pulse")

                    ' Auto Time 4
                    dr = dt.Select("AutoTimeNumber = 4")(0)
                    ' Schedule 4 follows the same pattern, and its row lookup can fail on its own
                    ' even when rows 1 to 3 were found.
                    txtAutoTime4Minutes.Text = dr.Item("AutoTimeMinutes").ToString
                    txtAutoTime4Hours.Text = dr.Item("AutoTimeHours").ToString
                    chkAutoTime4Sunday.Checked = dr.Item("AutoTimeSunday")
                    chkAutoTime4Monday.Checked = dr.Item("AutoTimeMonday")
                    chkAutoTime4Tuesday.Checked = dr.Item("AutoTimeTuesday")
                    chkAutoTime4Wednesday.Checked = dr.Item("AutoTimeWednesday")
                    chkAutoTime4Thursday.Checked = dr.Item("AutoTimeThursday")
                    chkAutoTime4Friday.Checked = dr.Item("AutoTimeFriday")
                    chkAutoTime4Saturday.Checked = dr.Item("AutoTimeSaturday")
                    chkAutoTime4Area1Arm.Checked = dr.Item("AutoTimeArea1Arm")
                    chkAutoTime4Area2Arm.Checked = dr.Item("AutoTimeArea2Arm")
                    chkAutoTime4MonitorArm.Checked = dr.Item("AutoTimeMonitorArm")
                    chkAutoTime4CodeEnable.Checked = dr.Item("AutoTimeCodeEnable")
                    chkAutoTime4CodeDisable.Checked = dr.Item("AutoTimeCodeDisable")
                    chkAutoTime4KeypadBeeps.Checked = dr.Item("AutoTimeKeypadBeeps")
                    chkAutoTime4ResetOutputBeeps.Checked = dr.Item("AutoTimeResetOutputBeeps")
                    chkAutoTime4ExtendAutoTime.Checked = dr.Item("AutoTimeExtendAutoTime")
                    chkAutoTime4Area1Disarm.Checked = dr.Item("AutoTimeArea1Disarm")
                    chkAutoTime4Area2Disarm.Checked = dr.Item("AutoTimeArea2Disarm")
                    chkAutoTime4MonitorDisarm.Checked = dr.Item("AutoTimeMonitorDisarm")
                    ' Schedule 4 is the last whose alternate-aux flag goes into a UsesAux56 box.
                    chkAutoTime4UsesAux56.Checked = dr.Item("AutoTimeUsesAlternateAux")
                    chkAutoTime4Aux1Toggle.Checked = dr.Item("AutoTimeAux1Toggle")
                    chkAutoTime4Aux1Pulse.Checked = dr.Item("AutoTimeAux1Pulse")
                    chkAutoTime4Aux2Toggle.Checked = dr.Item("AutoTimeAux2Toggle")
                    chkAutoTime4Aux2Pulse.Checked = dr.Item("AutoTimeAux2Pulse")

                    ' Auto Time 5
                    dr = dt.Select("AutoTimeNumber = 5")(0)
                    ' Take a customer with only schedules 1 to 4 stored. Here Select returns an
                    ' empty array, indexing (0) throws, and panels 5 to 8 keep whatever values
                    ' they held before this call.
                    txtAutoTime5Minutes.Text = dr.Item("AutoTimeMinutes").ToString
                    txtAutoTime5Hours.Text = dr.Item("AutoTimeHours").ToString
                    chkAutoTime5Sunday.Checked = dr.Item("AutoTimeSunday")
                    chkAutoTime5Monday.Checked = dr.Item("AutoTimeMonday")
                    chkAutoTime5Tuesday.Checked = dr.Item("AutoTimeTuesday")
                    chkAutoTime5Wednesday.Checked = dr.Item("AutoTimeWednesday")
                    chkAutoTime5Thursday.Checked = dr.Item("AutoTimeThursday")
                    chkAutoTime5Friday.Checked = dr.Item("AutoTimeFriday")
                    chkAutoTime5Saturday.Checked = dr.Item("AutoTimeSaturday")
                    chkAutoTime5Area1Arm.Checked = dr.Item("AutoTimeArea1Arm")
                    chkAutoTime5Area2Arm.Checked = dr.Item("AutoTimeArea2Arm")
                    chkAutoTime5MonitorArm.Checked = dr.Item("AutoTimeMonitorArm")
                    chkAutoTime5CodeEnable.Checked = dr.Item("AutoTimeCodeEnable")
                    chkAutoTime5CodeDisable.Checked = dr.Item("AutoTimeCodeDisable")
                    chkAutoTime5KeypadBeeps.Checked = dr.Item("AutoTimeKeypadBeeps")
                    chkAutoTime5ResetOutputBeeps.Checked = dr.Item("AutoTimeResetOutputBeeps")
                    chkAutoTime5ExtendAutoTime.Checked = dr.Item("AutoTimeExtendAutoTime")
                    chkAutoTime5Area1Disarm.Checked = dr.Item("AutoTimeArea1Disarm")
                    chkAutoTime5Area2Disarm.Checked = dr.Item("AutoTimeArea2Disarm")
                    chkAutoTime5MonitorDisarm.Checked = dr.Item("AutoTimeMonitorDisarm")
                    chkAutoTime5UsesAux78.Checked = dr.Item("AutoTimeUsesAlternateAux")
                    chkAutoTime5Aux1Toggle.Checked = dr.Item("AutoTimeAux1Toggle")
                    chkAutoTime5Aux1Pulse.Checked = dr.Item("AutoTimeAux1Pulse")
                    chkAutoTime5Aux2Toggle.Checked = dr.Item("AutoTimeAux2Toggle")
                    chkAutoTime5Aux2Pulse.Checked = dr.Item("AutoTimeAux2Pulse")

                    ' Auto Time 6
                    dr = dt.Select("AutoTimeNumber = 6")(0)
                    ' Schedule 6 repeats schedule 5's mapping exactly, including the UsesAux78
                    ' box. Comparing the two blocks line by line is a quick check after an edit.
                    txtAutoTime6Minutes.Text = dr.Item("AutoTimeMinutes").ToString
                    txtAutoTime6Hours.Text = dr.Item("AutoTimeHours").ToString
                    chkAutoTime6Sunday.Checked = dr.Item("AutoTimeSunday")
                    chkAutoTime6Monday.Checked = dr.Item("AutoTimeMonday")
                    chkAutoTime6Tuesday.Checked = dr.Item("AutoTimeTuesday")
                    chkAutoTime6Wednesday.Checked = dr.Item("AutoTimeWednesday")
                    chkAutoTime6Thursday.Checked = dr.Item("AutoTimeThursday")
                    chkAutoTime6Friday.Checked = dr.Item("AutoTimeFriday")
                    chkAutoTime6Saturday.Checked = dr.Item("AutoTimeSaturday")
                    chkAutoTime6Area1Arm.Checked = dr.Item("AutoTimeArea1Arm")
                    chkAutoTime6Area2Arm.Checked = dr.Item("AutoTimeArea2Arm")
                    chkAutoTime6MonitorArm.Checked = dr.Item("AutoTimeMonitorArm")
                    chkAutoTime6CodeEnable.Checked = dr.Item("AutoTimeCodeEnable")
                    chkAutoTime6CodeDisable.Checked = dr.Item("AutoTimeCodeDisable")
                    chkAutoTime6KeypadBeeps.Checked = dr.Item("AutoTimeKeypadBeeps")
                    chkAutoTime6ResetOutputBeeps.Checked = dr.Item("AutoTimeResetOutputBeeps")
                    chkAutoTime6ExtendAutoTime.Checked = dr.Item("AutoTimeExtendAutoTime")
                    chkAutoTime6Area1Disarm.Checked = dr.Item("AutoTimeArea1Disarm")
                    chkAutoTime6Area2Disarm.Checked = dr.Item("AutoTimeArea2Disarm")
                    chkAutoTime6MonitorDisarm.Checked = dr.Item("AutoTimeMonitorDisarm")
                    ' Like schedules 5, 7 and 8, this block writes the alternate-aux flag to its
                    ' UsesAux78 box.
                    chkAutoTime6UsesAux78.Checked = dr.Item("AutoTimeUsesAlternateAux")
                    chkAutoTime6Aux1Toggle.Checked = dr.Item("AutoTimeAux1Toggle")
                    chkAutoTime6Aux1Pulse.Checked = dr.Item("AutoTimeAux1Pulse")
                    chkAutoTime6Aux2Toggle.Checked = dr.Item("AutoTimeAux2Toggle")
                    chkAutoTime6Aux2Pulse.Checked = dr.Item("AutoTimeAux2Pulse")

                    ' Auto Time 7
                    dr = dt.Select("AutoTimeNumber = 7")(0)
                    ' Rows whose number is below 1 or above 8 are fetched by the query but never
                    ' selected, so they never appear on the page.
                    txtAutoTime7Minutes.Text = dr.Item("AutoTimeMinutes").ToString
                    txtAutoTime7Hours.Text = dr.Item("AutoTimeHours").ToString
                    chkAutoTime7Sunday.Checked = dr.Item("AutoTimeSunday")
                    chkAutoTime7Monday.Checked = dr.Item("AutoTimeMonday")
                    chkAutoTime7Tuesday.Checked = dr.Item("AutoTimeTuesday")
                    chkAutoTime7Wednesday.Checked = dr.Item("AutoTimeWednesday")
                    chkAutoTime7Thursday.Checked = dr.Item("AutoTimeThursday")
                    chkAutoTime7Friday.Checked = dr.Item("AutoTimeFriday")
                    chkAutoTime7Saturday.Checked = dr.Item("AutoTimeSaturday")
                    chkAutoTime7Area1Arm.Checked = dr.Item("AutoTimeArea1Arm")
                    chkAutoTime7Area2Arm.Checked = dr.Item("AutoTimeArea2Arm")
                    chkAutoTime7MonitorArm.Checked = dr.Item("AutoTimeMonitorArm")
                    chkAutoTime7CodeEnable.Checked = dr.Item("AutoTimeCodeEnable")
                    chkAutoTime7CodeDisable.Checked = dr.Item("AutoTimeCodeDisable")
                    chkAutoTime7KeypadBeeps.Checked = dr.Item("AutoTimeKeypadBeeps")
                    chkAutoTime7ResetOutputBeeps.Checked = dr.Item("AutoTimeResetOutputBeeps")
                    chkAutoTime7ExtendAutoTime.Checked = dr.Item("AutoTimeExtendAutoTime")
                    chkAutoTime7Area1Disarm.Checked = dr.Item("AutoTimeArea1Disarm")
                    chkAutoTime7Area2Disarm.Checked = dr.Item("AutoTimeArea2Disarm")
                    chkAutoTime7MonitorDisarm.Checked = dr.Item("AutoTimeMonitorDisarm")
                    ' Schedule 7 uses the same UsesAux78 target as schedule 5.
                    chkAutoTime7UsesAux78.Checked = dr.Item("AutoTimeUsesAlternateAux")
                    chkAutoTime7Aux1Toggle.Checked = dr.Item("AutoTimeAux1Toggle")
                    chkAutoTime7Aux1Pulse.Checked = dr.Item("AutoTimeAux1Pulse")
                    chkAutoTime7Aux2Toggle.Checked = dr.Item("AutoTimeAux2Toggle")
                    chkAutoTime7Aux2Pulse.Checked = dr.Item("AutoTimeAux2Pulse")

                    ' Auto Time 8
                    dr = dt.Select("AutoTimeNumber = 8")(0)
                    ' Schedule 8 is the last row looked up. Only when this block completes do all
                    ' eight panels show the current customer.
                    txtAutoTime8Minutes.Text = dr.Item("AutoTimeMinutes").ToString
                    txtAutoTime8Hours.Text = dr.Item("AutoTimeHours").ToString
                    chkAutoTime8Sunday.Checked = dr.Item("AutoTimeSunday")
                    chkAutoTime8Monday.Checked = dr.Item("AutoTimeMonday")
                    chkAutoTime8Tuesday.Checked = dr.Item("AutoTimeTuesday")
                    chkAutoTime8Wednesday.Checked = dr.Item("AutoTimeWednesday")
                    chkAutoTime8Thursday.Checked = dr.Item("AutoTimeThursday")
                    chkAutoTime8Friday.Checked = dr.Item("AutoTimeFriday")
                    chkAutoTime8Saturday.Checked = dr.Item("AutoTimeSaturday")
                    chkAutoTime8Area1Arm.Checked = dr.Item("AutoTimeArea1Arm")
                    chkAutoTime8Area2Arm.Checked = dr.Item("AutoTimeArea2Arm")
                    chkAutoTime8MonitorArm.Checked = dr.Item("AutoTimeMonitorArm")
                    chkAutoTime8CodeEnable.Checked = dr.Item("AutoTimeCodeEnable")
                    chkAutoTime8CodeDisable.Checked = dr.Item("AutoTimeCodeDisable")
                    chkAutoTime8KeypadBeeps.Checked = dr.Item("AutoTimeKeypadBeeps")
                    chkAutoTime8ResetOutputBeeps.Checked = dr.Item("AutoTimeResetOutputBeeps")
                    chkAutoTime8ExtendAutoTime.Checked = dr.Item("AutoTimeExtendAutoTime")
                    chkAutoTime8Area1Disarm.Checked = dr.Item("AutoTimeArea1Disarm")
                    chkAutoTime8Area2Disarm.Checked = dr.Item("AutoTimeArea2Disarm")
                    chkAutoTime8MonitorDisarm.Checked = dr.Item("AutoTimeMonitorDisarm")
                    ' This is the last alternate-aux assignment, again to a UsesAux78 box,
                    ' matching schedules 5 to 7.
                    chkAutoTime8UsesAux78.Checked = dr.Item("AutoTimeUsesAlternateAux")
                    chkAutoTime8Aux1Toggle.Checked = dr.Item("AutoTimeAux1Toggle")
                    chkAutoTime8Aux1Pulse.Checked = dr.Item("AutoTimeAux1Pulse")
                    chkAutoTime8Aux2Toggle.Checked = dr.Item("AutoTimeAux2Toggle")
                    ' A load that reaches the end of this block shows no confirmation. Only
                    ' failures produce a dialog.
                    chkAutoTime8Aux2Pulse.Checked = dr.Item("AutoTimeAux2Pulse")

                Catch ex As Exception
                    ' Shows the raw exception text, such as the index error from a missing row or
                    ' the cast error from a null flag.
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
                End Try
            Else
                ' MessageBox.Show is modal, so the method returns only after the user closes the
                ' box. The Try block above is skipped entirely on this path, and no schedule
                ' control is touched.
                MessageBox.Show("Error Loading Data", "Database Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

End Class
