' Shows a fixed grid of 81 event rows for the current customer, filled from the tblEco8Events
' table. The constructor builds the label rows once, in three parallel arrays indexed by event
' number. The Load handler marks the form as loaded and starts the first refresh. RefreshFormData
' is the public entry point and does nothing until Load has run. RefreshFormDataV1 queries event
' numbers 0 to 80 in turn and shows a time and a description for each. It then overwrites row 0's
' text with the upload status read from the EventNumber -1 row.
Option Strict On
Imports System.Windows.Forms
Imports System.Data.OleDb

Public Class pageEco8Events

    '   Notes
    '   -----
    '   Mostly just displays a scroll list of events stored in the database for current customer
    '   for events stored in the panel.  Each event is fetched from the database (tblEco8Events),
    '   converted into a text string, and displayed.

    ' - FORM VARIABLES ---------------------------------------------------------------------------------------------------------------

    Private blnFormLoaded As Boolean
    ''' <summary>
    ''' Scratch reference reused for every label created in CreatePageControls; once that loop ends
    ''' it still points at the last event text label.
    ''' </summary>
    Private lblLabel As Label
    ''' <summary>
    ''' Indexed by event number, 0 to 80; element 0 stays Nothing because no number label is made
    ''' for event 0.
    ''' </summary>
    Private lblEventNumber() As Label
    Private lblEventTime() As Label
    Private lblEventText() As Label

    ' - CLASS INITIALISATION ---------------------------------------------------------------------------------------------------------

    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Must follow InitializeComponent, because the new labels are added to pnlDetails.
        CreatePageControls()
    End Sub

    ' - CLASS FUNCTIONS --------------------------------------------------------------------------------------------------------------

    Private Sub CreatePageControls()
        ' Creates the Event Listing controls dynamically in the panel.

        Dim intMaxEvents As Integer = 80
        Dim intAdjust As Integer = 0        ' Is set to 1 for Eco8 panels that don't have Event 0 on the front.
        Dim i As Integer

        ' An upper bound of 80 gives 81 elements, 0 to 80, matching the event numbers queried in
        ' RefreshFormDataV1.
        ReDim lblEventNumber(intMaxEvents)
        ReDim lblEventTime(intMaxEvents)
        ReDim lblEventText(intMaxEvents)

        ' Layout is held off while 242 labels are added: 80 number labels plus 81 time and 81 text
        ' labels.
        pnlDetails.SuspendLayout()

        ' With intAdjust at 0 the loop starts at 0, so row 0 exists. Its time label shows event
        ' 0's time, and its text label shows the upload status.
        For i = intAdjust To intMaxEvents

            Dim y As Integer
            If intAdjust = 1 Then
                ' With intAdjust at 1, row 1 moves up to y = 8, the position row 0 would otherwise
                ' have.
                y = (i - 1) * 24 + 8
            Else
                ' Rows are 24 pixels apart, starting 8 pixels down: row 0 is at 8, row 1 at 32 and
                ' row 80 at 1928.
                y = i * 24 + 8
            End If

            ' Event Number (only create for 1 to 80, not for event 0)
            If i > 0 Then
                lblLabel = New Label
                lblLabel.BackColor = Drawing.Color.White
                ' The three columns start at x = 50 (number), 82 (time) and 314 (text).
                lblLabel.Location = New System.Drawing.Point(50, y)
                lblLabel.Name = "lblEventNumber" & i.ToString()
                lblLabel.Size = New System.Drawing.Size(24, 16)
                lblLabel.TabIndex = 0
                lblLabel.Text = i.ToString
                lblLabel.TextAlign = ContentAlignment.MiddleCenter
                lblEventNumber(i) = lblLabel
                pnlDetails.Controls.Add(lblLabel)
            End If

            ' Event Time 
            lblLabel = New Label
            lblLabel.BackColor = Drawing.Color.White
            lblLabel.Location = New System.Drawing.Point(82, y)
            lblLabel.Name = "lblEventTime" & i.ToString()
            lblLabel.Size = New System.Drawing.Size(216, 16)
            lblLabel.TabIndex = 0
            lblLabel.Text = ""
            lblLabel.TextAlign = ContentAlignment.MiddleLeft
            lblEventTime(i) = lblLabel
            pnlDetails.Controls.Add(lblLabel)

            ' Event Text 
            lblLabel = New Label
            lblLabel.BackColor = Drawing.Color.White
            lblLabel.Location = New System.Drawing.Point(314, y)
            lblLabel.Name = "lblEventText" & i.ToString()
            lblLabel.Size = New System.Drawing.Size(350, 16)
            lblLabel.TabIndex = 0
            lblLabel.Text = ""
            lblLabel.TextAlign = ContentAlignment.MiddleLeft
            lblEventText(i) = lblLabel
            pnlDetails.Controls.Add(lblLabel)

        Next i

        ' Applies the held-off layout in one pass.
        pnlDetails.ResumeLayout()

    End Sub

    ' - EVENT HANDLERS ---------------------------------------------------------------------------------------------------------------

    Private Sub pageEco8Events_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Form Loaded set before refreshing form data so form refreshes initially.

        blnFormLoaded = True
        ' RefreshFormData checks blnFormLoaded, so the flag must already be True here or nothing
        ' would load.
        Call RefreshFormData()

    End Sub

    ' - CLASS SUBROUTINES ------------------------------------------------------------------------------------------------------------

    Public Sub RefreshFormData()
        ' Wrapper for refresh process - so can switch easily between versions.

        If blnFormLoaded = True Then
            ' Calls before Load reach here with the flag False, so they are ignored.
            Call RefreshFormDataV1()
        End If

    End Sub

    Private Sub RefreshFormDataV1()
        ' Retrieves events from database, and displays them.

        Dim strSQL As String
        Dim rsData As OleDbDataReader = Nothing
        Dim strLocalConnection As String

        Dim CN As OleDbCommand = Nothing
        Dim strEvent As String
        Dim bytEventNumber As Byte
        Dim bytEventID As Byte
        Dim bytEventStatus As Byte
        Dim strEventText As String
        Dim dtEvent As DateTime

        Dim intMinute As Integer
        Dim intHour As Integer
        Dim intDay As Integer
        Dim intMonth As Integer
        Dim intYear As Integer

        ' One connection is opened and reused for all 82 queries below.
        strLocalConnection = clsDatabase.ConnectStringBuild()

        Try

            CN = New OleDbCommand
            CN.Connection = New OleDbConnection(strLocalConnection)
            CN.Connection.Open()

            Dim i As Integer
            For i = 0 To 80

                ' One query per event number. Only the first matching row is read, so any further
                ' rows with the same event number are never shown.
                strSQL = "SELECT * from tblEco8Events " _
                        & "WHERE CustomerID = ? " _
                        & "AND EventNumber = ?"

                CN.CommandText = strSQL
                ' The command is reused each pass, so the previous pass's parameters must be
                ' removed before adding new ones.
                CN.Parameters.Clear()
                ' OleDb binds parameters by position, not by name, so they must be added in the
                ' same order as the ? marks.
                CN.Parameters.AddWithValue("@CustomerID", Globals.cCustomer.CustomerID)
                CN.Parameters.AddWithValue("@EventNumber", i)
                rsData = CN.ExecuteReader()

                ' When no row exists for this event number, both labels are cleared.
                If rsData.Read() Then

                    ' Date/Time
                    intMinute = CInt(rsData("EventTimeMinute"))
                    intHour = CInt(rsData("EventTimeHour"))
                    intDay = CInt(rsData("EventTimeDay"))
                    intMonth = CInt(rsData("EventTimeMonth"))
                    intYear = CInt(rsData("EventTimeYear"))

                    ' This check covers the year, month, day within its month, hour and minute, so
                    ' the DateTime constructor below is only reached with a valid date.
                    If intYear >= 1 AndAlso intYear <= 9999 AndAlso intMonth > 0 AndAlso intMonth <= 12 AndAlso intDay > 0 AndAlso intDay <= DateTime.DaysInMonth(intYear, intMonth) AndAlso intMinute >= 0 AndAlso intMinute < 60 AndAlso intHour >= 0 AndAlso intHour < 24 Then

                        dtEvent = New DateTime(intYear, intMonth, intDay, intHour, intMinute, 0)

                        ' CByte throws an overflow for values outside 0 to 255; this is handled in
                        ' the same way as a NULL field.
                        bytEventNumber = CByte(rsData("EventData"))
                        bytEventID = CByte(rsData("EventDataID"))
                        bytEventStatus = CByte(rsData("EventDataStatus"))

                        ' The "f" format gives the long date with short time, in the current
                        ' culture.
                        lblEventTime(i).Text = dtEvent.ToString("f")

                        ' Row 0's text is skipped because it is overwritten after the loop with
                        ' the upload status.
                        If i > 0 Then
                            ' The three parts are joined in order. For example, EventData 1, ID 4
                            ' and status 2 give "Alarm: Zone " + "5" + "." = "Alarm: Zone 5."
                            strEventText = EventString(bytEventNumber)
                            strEventText &= EventIDString(bytEventNumber, bytEventID)
                            strEventText &= EventStatusString(bytEventNumber, bytEventID, bytEventStatus)
                            lblEventText(i).Text = strEventText
                        End If

                    Else

                        lblEventTime(i).Text = ""
                        lblEventText(i).Text = ""

                    End If

                Else

                    lblEventTime(i).Text = ""
                    lblEventText(i).Text = ""

                End If

                ' The same connection serves the next ExecuteReader, so the current reader must be
                ' closed first.
                rsData.Close()

            Next

            ' The row with EventNumber -1 holds the time the events were uploaded, not a panel
            ' event.
            strSQL = "SELECT * from tblEco8Events " _
                    & "WHERE CustomerID = ? " _
                    & "AND EventNumber = -1"

            CN.CommandText = strSQL
            CN.Parameters.Clear()
            CN.Parameters.AddWithValue("@CustomerID", Globals.cCustomer.CustomerID)
            rsData = CN.ExecuteReader()

            If rsData.Read() Then

                ' Date/Time
                intMinute = CInt(rsData("EventTimeMinute"))
                intHour = CInt(rsData("EventTimeHour"))
                intDay = CInt(rsData("EventTimeDay"))
                intMonth = CInt(rsData("EventTimeMonth"))
                intYear = CInt(rsData("EventTimeYear"))

                ' A month from 1 to 12 counts as a recorded upload. Any other month, including 0,
                ' shows "No Events Uploaded".
                If (intMonth > 0 And intMonth <= 12) Then
                    dtEvent = New DateTime(intYear, intMonth, intDay, intHour, intMinute, 0)
                    lblEventText(0).Text = "Events upload. PC Time: " & dtEvent.ToString("f")
                Else
                    lblEventText(0).Text = "No Events Uploaded"
                End If

            Else
                lblEventText(0).Text = "No Events Uploaded"
            End If

            rsData.Close()
            CN.Connection.Close()

        Catch SQLEx As OleDbException
            ' On an error, rows already refreshed keep their new text, and the rest keep whatever
            ' they showed before.
            MsgBox(SQLEx.Message, MsgBoxStyle.Critical, "SQL Error")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")

        Finally
            ' Runs after success as well as after errors. It closes the last reader and disposes
            ' the connection.
            If rsData IsNot Nothing Then rsData.Close()
            If CN IsNot Nothing Then
                If CN.Connection IsNot Nothing Then CN.Connection.Dispose()
                CN.Dispose()
            End If

        End Try

    End Sub

    ' - OTHER ------------------------------------------------------------------------------------------------------------------------

    Public Function EventString(ByVal intEvent As Integer) As String
        ' Returns a human-readable version of the event.

        Select Case intEvent

            Case 0      ' Panel Status Change
                EventString = ""

            Case 1      ' Alarm
                EventString = "Alarm: Zone "

            Case 2      ' Excluded
                EventString = "Exclude: Zone "

            Case 3      ' Auto-excluded
                EventString = "Auto Exclude: Zone "

            Case 4      ' Panel Alarms and notifications
                EventString = ""

            Case 5      ' Area 1
                EventString = "Area 1: "

            Case 6      ' Area 2
                EventString = "Area 2: "

            Case 7      ' RF Key low battery
                EventString = "Radio Key Low Battery: User "

            Case 8      ' RF Key panic
                EventString = "Radio Key Panic: User "

            Case 9      ' RF Detector low battery
                EventString = "Radio Detector Low Battery: Zone "

            Case 10     ' RF Detector tamper
                EventString = "Radio Detector Tamper: Zone "

            Case 11     ' RF Detector supervision fail
                EventString = "Radio Detector Supervision: Zone "

            Case Else
                EventString = ""

        End Select

    End Function

    ''' <summary>
    ''' Zone and user IDs are stored zero-based and shown one-based, so ID 4 becomes "5". For events
    ''' 0 and 4 the ID picks a fixed description instead.
    ''' </summary>
    Public Function EventIDString(ByVal intEvent As Integer, ByVal intEventID As Integer) As String

        Select Case intEvent

            Case 0      ' Panel Status Change
                Select Case intEventID
                    Case 0
                        EventIDString = "Power"
                    Case 1
                        EventIDString = "Mains"
                    Case 2
                        EventIDString = "Panel battery"
                    Case 3
                        EventIDString = "Real Time Clock Adjusted."
                    Case Else
                        EventIDString = ""
                End Select

            Case 1 To 3, 7 To 11    ' 1--Alarm zone, 2--Excluded zone, 
                EventIDString = (intEventID + 1).ToString

            Case 5 To 6     ' Area Status Change 
                ' IDs 0 to 55 are users 1 to 56, 56 is the keyswitch, 57 is the shortcut, and
                ' anything higher gives an empty string.
                If intEventID < 56 Then
                    EventIDString = "User " & (intEventID + 1).ToString
                ElseIf intEventID = 56 Then
                    EventIDString = "Keyswitch"
                ElseIf intEventID = 57 Then
                    EventIDString = "Shortcut"
                Else
                    EventIDString = ""
                End If

            Case 4
                ' IDs not listed, such as 3 or anything above 9, give an empty string.
                Select Case intEventID
                    Case 0
                        EventIDString = "Duress"
                    Case 1
                        EventIDString = "Keyswitch tamper/panic"
                    Case 2
                        EventIDString = "Keypad panic"
                    Case 4
                        EventIDString = "Medical"
                    Case 5
                        EventIDString = "Fire"
                    Case 6
                        EventIDString = "Access installer mode"
                    Case 7
                        EventIDString = "External tamper"
                    Case 8
                        EventIDString = "Panel tamper"
                    Case 9
                        EventIDString = "Keypad tamper"
                    Case Else
                        EventIDString = ""

                End Select

            Case Else
                EventIDString = ""

        End Select

    End Function

    ''' <summary>
    ''' Only statuses 0 and 2 produce text, and their meaning depends on the event and ID. Any other
    ''' status gives an empty string, so the description then ends without a full stop. For example,
    ''' event 0, ID 1 and status 2 give "Mains fail."
    ''' </summary>
    Public Function EventStatusString(ByVal intEvent As Integer, ByVal intEventID As Integer, ByVal intStatus As Integer) As String

        Select Case intEvent

            Case 0      ' Panel Status Change
                Select Case intEventID

                    Case 0      ' Power
                        Select Case intStatus
                            Case 0
                                EventStatusString = " down."
                            Case 2
                                EventStatusString = " up."
                            Case Else
                                EventStatusString = ""
                        End Select

                    Case 1      ' Mains
                        Select Case intStatus
                            Case 0
                                EventStatusString = " restore."
                            Case 2
                                EventStatusString = " fail."
                            Case Else
                                EventStatusString = ""
                        End Select

                    Case 2      ' Panel battery
                        Select Case intStatus
                            Case 0
                                EventStatusString = " OK."
                            Case 2
                                EventStatusString = " low."
                            Case Else
                                EventStatusString = ""
                        End Select

                    Case Else
                        EventStatusString = ""

                End Select

            Case 5 To 6     ' Area Status Change 
                Select Case intStatus
                    Case 0
                        ' With event 5, ID 0 and status 0, the full line reads "Area 1: User 1
                        ' close."
                        EventStatusString = " close."
                    Case 2
                        EventStatusString = " open."
                    Case Else
                        EventStatusString = ""
                End Select

            Case 1 To 4, 7 To 11    ' 1--Alarm zone, 2--Excluded zone, 
                Select Case intStatus
                    Case 0
                        EventStatusString = " restore."
                    Case 2
                        ' For zone and panel alarm events, status 2 only ends the sentence, as in
                        ' "Alarm: Zone 5.", while status 0 adds " restore.", as in "Alarm: Zone 5
                        ' restore."
                        EventStatusString = "."
                    Case Else
                        EventStatusString = ""
                End Select

            Case Else
                EventStatusString = ""

        End Select

    End Function

End Class
