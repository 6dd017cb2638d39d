''' <summary>
''' Shows the event log of the current customer's panel as rows of labels, and fills them from the
''' tblD8_D16Events table. The constructor builds one row per event slot in pnlDetails. There are 50
''' rows numbered from 1, or 81 rows from 0 when the model is D16xCBus or the version is 50 or
''' later. The Load handler sets blnFormLoaded and refreshes. RefreshFormData uses the same model
''' and version test to choose the V4 or V5 reader, so each reader only touches the rows that exist.
''' Each reader queries one row per event number, builds a Date from the stored parts, and joins
''' three coded bytes into text through the lookup functions below.
''' </summary>
Public Class pageD8_D16Events

    ''' <summary>
    ''' Set only by the Load handler. RefreshFormData returns at once while this is False, so a
    ''' refresh requested before the page has loaded runs no query.
    ''' </summary>
    Private blnFormLoaded As Boolean

    ''' <summary>
    ''' Scratch reference reused for every label created in CreatePageControls; the arrays below
    ''' keep the lasting references.
    ''' </summary>
    Private lblLabel As Label

    ''' <summary>
    ''' Indexed by event number. Slot 0 is allocated in both layouts but never filled in
    ''' lblEventNumber, so it stays Nothing.
    ''' </summary>
    Private lblEventNumber() As Label
    Private lblEventTime() As Label
    Private lblEventText() As Label

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        CreatePageControls()

    End Sub

    ''' <summary>
    ''' The offset is the first event number that gets a row, and each row is 24 pixels tall. With
    ''' offset 1, event 1 sits at y = 8 and event 50 at y = 49 * 24 + 8 = 1184. With offset 0, row 0
    ''' sits at y = 8 and event 80 at 80 * 24 + 8 = 1928.
    ''' </summary>
    Private Sub CreatePageControls()
        Dim intLastEvent As Integer
        Dim intOffset As Integer
        Dim intEventNumber As Integer
        Dim intEventpos As Integer

        ' Add controls that are not available in the Designer

        If cCustomer.ProductModel = LorroTix.ProductModels.D16xCBus Then
            intLastEvent = 80
            intOffset = 0
        ElseIf cCustomer.Version < 50 Then
            intLastEvent = 50
            intOffset = 1
        Else
            intLastEvent = 80
            intOffset = 0
        End If
        ' ReDim with an upper bound of n gives n + 1 elements, so indexes 0 to intLastEvent are
        ' all valid.
        ReDim lblEventNumber(intLastEvent)
        ReDim lblEventTime(intLastEvent)
        ReDim lblEventText(intLastEvent)
        ' Adding up to 243 labels while layout is suspended avoids a layout pass for each one. The
        ' ResumeLayout after the loop must stay paired with this call.
        pnlDetails.SuspendLayout()
        For intEventNumber = intOffset To intLastEvent

            ' Subtracting 1 in the 50-event layout puts event 1 in the top row instead of leaving
            ' the row for 0 empty.
            If intOffset = 1 Then
                intEventpos = (intEventNumber - 1) * 24 + 8
            Else
                intEventpos = intEventNumber * 24 + 8
            End If

            ' Row 0 gets no number label. In the newer layout its time and text labels show event
            ' 0's time and the upload time from the EventNumber -1 record.
            If intEventNumber > 0 Then
                ' Create new event number
                lblLabel = New System.Windows.Forms.Label
                lblLabel.BackColor = System.Drawing.Color.White
                lblLabel.Location = New System.Drawing.Point(50, intEventpos)
                lblLabel.Name = "lblEventNumber" + intEventNumber.ToString
                lblLabel.Size = New System.Drawing.Size(24, 16)
                lblLabel.TabIndex = 0
                lblLabel.Text = intEventNumber.ToString
                lblLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
                ' Stored by event number so the refresh methods can reach the labels directly,
                ' without searching pnlDetails.Controls by name.
                lblEventNumber(intEventNumber) = lblLabel
                pnlDetails.Controls.Add(lblLabel)
            End If

            ' Create new event time
            lblLabel = New System.Windows.Forms.Label
            lblLabel.BackColor = System.Drawing.Color.White
            ' The columns are at x = 50 (number, 24 wide), 82 (time, 216 wide) and 314 (text, 350
            ' wide), with a gap of about 8 to 16 pixels between them.
            lblLabel.Location = New System.Drawing.Point(82, intEventpos)
            lblLabel.Name = "lblEventTime" + intEventNumber.ToString
            lblLabel.Size = New System.Drawing.Size(216, 16)
            lblLabel.TabIndex = 0
            lblLabel.Text = ""
            lblLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            lblEventTime(intEventNumber) = lblLabel
            pnlDetails.Controls.Add(lblLabel)

            ' Create new event text
            lblLabel = New System.Windows.Forms.Label
            lblLabel.BackColor = System.Drawing.Color.White
            lblLabel.Location = New System.Drawing.Point(314, intEventpos)
            lblLabel.Name = "lblEventText" + intEventNumber.ToString
            lblLabel.Size = New System.Drawing.Size(350, 16)
            lblLabel.TabIndex = 0
            lblLabel.Text = ""
            lblLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            lblEventText(intEventNumber) = lblLabel
            pnlDetails.Controls.Add(lblLabel)

        Next
        pnlDetails.ResumeLayout()

    End Sub

    Private Sub pageD8_D16Events_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        blnFormLoaded = True
        RefreshFormData()

    End Sub


    Public Sub RefreshFormData()
        ' Before Load, the form has not been shown, so refreshing is skipped rather than queued.
        If Not blnFormLoaded Then Exit Sub
        ' Must match the test in CreatePageControls. The D16xCBus model, whose rows are laid out as
        ' from version 50 (row 0, events 1 to 80, the year in full), uses the newer decoder.
        If (cCustomer.Version >= 50) OrElse (cCustomer.ProductModel = LorroTix.ProductModels.D16xCBus) Then
            RefreshFormDataV5()
        Else
            RefreshFormDataV4()
        End If
    End Sub

    ''' <summary>
    ''' Reads events 1 to 50 over one open connection, reusing a single command. Rows with no
    ''' record, or with a month outside 1 to 12, keep whatever text the labels already had. Other
    ''' fields are not checked, and an impossible date throws into the General Error handler, which
    ''' ends the loop and leaves later rows unrefreshed.
    ''' </summary>
    Private Sub RefreshFormDataV4()
        Dim strDBConnect As String
        Dim cmd As OleDb.OleDbCommand
        Dim readr As OleDb.OleDbDataReader
        Dim intEventNumber As Integer
        Dim byE1, byE2, byE3 As Byte
        Dim intDay, intMonth, intYear, intHour, intMinute As Integer

        Dim strEventString As String

        Dim datEventTime As Date

        strDBConnect = clsDatabase.ConnectStringBuild()
        Try
            cmd = New OleDb.OleDbCommand
            cmd.Connection = New OleDb.OleDbConnection(strDBConnect)
            cmd.Connection.Open()
            For intEventNumber = 1 To 50

                ' OleDb binds "?" placeholders by position, not by name, so the CustomerID
                ' parameter must be added before EventNumber. Clearing first stops parameters from
                ' earlier passes piling up on the reused command.
                cmd.CommandText = "SELECT * from tblD8_D16Events WHERE CustomerID = ? AND EventNumber = ?"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@CustomerID", cCustomer.CustomerID)
                cmd.Parameters.AddWithValue("@EventNumber", intEventNumber)

                ' One reader is open at a time on the shared connection. It is closed at the end
                ' of each pass before the next ExecuteReader.
                readr = cmd.ExecuteReader

                If readr.Read Then
                    byE1 = readr("EventData")
                    byE2 = readr("EventDataID")
                    byE3 = readr("EventDataStatus")
                    intMinute = readr("EventTimeMinute")
                    intHour = readr("EventTimeHour")
                    intDay = readr("EventTimeDay")
                    intMonth = readr("EventTimeMonth")
                    ' This layout stores the year as an offset from 2000, so a stored 12 becomes
                    ' 2012.
                    intYear = CInt(readr("EventTimeYear")) + 2000

                    If intMonth > 0 AndAlso intMonth <= 12 Then
                        datEventTime = New Date(intYear, intMonth, intDay, intHour, intMinute, 0)
                        ' Three parts are joined. For example, E1 = 1, E2 = 4, E3 = 1 gives the
                        ' zone alarm prefix, then "5 " from the digit-2 text, then "Alarm". The
                        ' digit-1 prefix has no trailing space of its own.
                        strEventString = EventsDigit1String(byE1)
                        strEventString &= EventsDigit2String(byE1, byE2)
                        strEventString &= EventsStateString(byE3, byE1, byE2)

                        ' "f" is the current culture's long date pattern followed by its short
                        ' time pattern.
                        lblEventTime(intEventNumber).Text = datEventTime.ToString("f")
                        lblEventText(intEventNumber).Text = strEventString
                    End If

                End If
                readr.Close()
            Next
            cmd.Connection.Close()

        Catch excDB As System.Data.OleDb.OleDbException
            MsgBox(excDB.Message, MsgBoxStyle.Critical, "SQL Error")

        Catch excError As Exception
            MsgBox(excError.Message, MsgBoxStyle.Critical, "General Error")
        End Try

    End Sub

    ''' <summary>
    ''' Reads events 0 to 80, with the year stored in full. Besides the month, it checks that the
    ''' day is above 0, the minute below 60 and the hour below 24. Rows that fail these checks have
    ''' both labels cleared, while rows with no record are left unchanged. Event 0 shows only a
    ''' time. Row 0's text then comes from the EventNumber -1 record, which holds the upload time.
    ''' </summary>
    Private Sub RefreshFormDataV5()
        Dim strDBConnect As String
        Dim cmd As OleDb.OleDbCommand
        Dim readr As OleDb.OleDbDataReader
        Dim intEventNumber As Integer
        Dim byE1, byE2, byE3 As Byte
        Dim intDay, intMonth, intYear, intHour, intMinute As Integer
        Dim strEventString As String

        Dim datEventTime As Date

        strDBConnect = clsDatabase.ConnectStringBuild()
        Try
            cmd = New OleDb.OleDbCommand
            cmd.Connection = New OleDb.OleDbConnection(strDBConnect)
            cmd.Connection.Open()
            For intEventNumber = 0 To 80

                cmd.CommandText = "SELECT * from tblD8_D16Events WHERE CustomerID = ? AND EventNumber = ?"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@CustomerID", cCustomer.CustomerID)
                cmd.Parameters.AddWithValue("@EventNumber", intEventNumber)

                readr = cmd.ExecuteReader

                If readr.Read Then
                    intMinute = readr("EventTimeMinute")
                    intHour = readr("EventTimeHour")
                    intDay = readr("EventTimeDay")
                    intMonth = readr("EventTimeMonth")
                    intYear = readr("EventTimeYear")

                    If intMonth > 0 AndAlso intMonth <= 12 AndAlso intDay > 0 AndAlso intMinute < 60 AndAlso intHour < 24 Then
                        datEventTime = New Date(intYear, intMonth, intDay, intHour, intMinute, 0)
                        ' The three event bytes are read only for rows whose time passed the
                        ' checks.
                        byE1 = readr("EventData")
                        byE2 = readr("EventDataID")
                        byE3 = readr("EventDataStatus")
                        lblEventTime(intEventNumber).Text = datEventTime.ToString("f")
                        ' Row 0 is not decoded, so its text label stays free for the upload
                        ' message set after the loop.
                        If intEventNumber > 0 Then
                            strEventString = EventString(byE1)
                            strEventString &= EventIDString(byE1, byE2)
                            strEventString &= EventStatusString(byE1, byE2, byE3)

                            lblEventText(intEventNumber).Text = strEventString
                        End If
                    Else
                        lblEventTime(intEventNumber).Text = ""
                        lblEventText(intEventNumber).Text = ""
                    End If

                End If
                readr.Close()
            Next

            ' The -1 event number is written into the SQL, so only the customer parameter is
            ' bound.
            cmd.CommandText = "SELECT * from tblD8_D16Events WHERE CustomerID = ? AND EventNumber = -1"
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@CustomerID", cCustomer.CustomerID)

            readr = cmd.ExecuteReader

            ' If there is no -1 record, row 0's text keeps its previous contents.
            If readr.Read Then
                intMinute = readr("EventTimeMinute")
                intHour = readr("EventTimeHour")
                intDay = readr("EventTimeDay")
                intMonth = readr("EventTimeMonth")
                intYear = readr("EventTimeYear")
                ' Only the month is checked here. The resource key "EventsUploadPCTime:" is looked
                ' up as written, colon included.
                If intMonth > 0 AndAlso intMonth <= 12 Then
                    datEventTime = New Date(intYear, intMonth, intDay, intHour, intMinute, 0)
                    lblEventText(0).Text = LocRM.GetString("EventsUploadPCTime:") & " " & datEventTime.ToString("f")
                Else
                    lblEventText(0).Text = LocRM.GetString("NoEventsUploaded")
                End If
            End If

            readr.Close()

            cmd.Connection.Close()

        Catch excDB As System.Data.OleDb.OleDbException
            MsgBox(excDB.Message, MsgBoxStyle.Critical, "SQL Error")

        Catch excError As Exception
            MsgBox(excError.Message, MsgBoxStyle.Critical, "General Error")
        End Try

    End Sub

    ''' <summary>
    ''' Maps the event category (the first byte) to its localized prefix in the V4 format.
    ''' Categories 0 and 4 return nothing here because EventsDigit2String names their source. Codes
    ''' 12 and above also return nothing.
    ''' </summary>
    Public Function EventsDigit1String(ByVal intEventDigit1 As Integer) As String
        Select Case intEventDigit1
            Case 0
                Return ""
            Case 1
                Return LocRM.GetString("Event_Alarm:Zone")
            Case 2
                Return LocRM.GetString("Event_Exclude:Zone")
            Case 3
                Return LocRM.GetString("Event_AutoExclude:Zone")
            Case 4
                Return ""
            Case 5
                Return LocRM.GetString("Event_Area1:User")
            Case 6
                Return LocRM.GetString("Event_Area2:User")
            Case 7
                Return LocRM.GetString("Event_RadioKeyLowBattery:User")
            Case 8
                Return LocRM.GetString("Event_Panic:User")
            Case 9
                Return LocRM.GetString("Event_RadioDetectorLowBattery:Zone")
            Case 10
                Return LocRM.GetString("Tamper:Zone")
            Case 11
                Return LocRM.GetString("Event_RadioDetectorSupervision:Zone")
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' Returns the second part of the V4 text with a trailing space. For categories 0 and 4 it is
    ''' the source name, and codes 3 in category 4 or above 2 in category 0 give nothing. For 5 to 8
    ''' it is the raw number. For 15 it is empty. Every other category shows the stored number plus
    ''' one, so a stored 0 appears as "1 ".
    ''' </summary>
    Private Function EventsDigit2String(ByVal intEventDigit1 As Integer, ByVal intEventDigit2 As Integer) As String
        Select Case intEventDigit1
            Case 0  'System
                Select Case intEventDigit2
                    Case 0
                        Return LocRM.GetString("Power") & " "
                    Case 1
                        Return LocRM.GetString("Mains") & " "
                    Case 2
                        Return LocRM.GetString("PanelLowBattery") & " "
                End Select
                Return ""
            Case 4
                Select Case intEventDigit2
                    Case 0
                        Return LocRM.GetString("Duress") & " "
                    Case 1
                        Return LocRM.GetString("KeyswitchTamperPanic") & " "
                    Case 2
                        Return LocRM.GetString("Keypad_panic") & " "
                    Case 4
                        Return LocRM.GetString("Medical") & " "
                    Case 5
                        Return LocRM.GetString("Fire") & " "
                    Case 6
                        Return LocRM.GetString("AccessInstallerMode") & " "
                    Case 7
                        Return LocRM.GetString("ExternalTamper") & " "
                    Case 8
                        Return LocRM.GetString("PanelTamper") & " "
                    Case 9
                        Return LocRM.GetString("KeypadTamper") & " "
                End Select
                Return ""
            Case 5, 6, 7, 8
                Return intEventDigit2.ToString & " "
            Case 15
                Return ""
            Case Else
                Return (intEventDigit2 + 1).ToString & " "
        End Select
    End Function

    ''' <summary>
    ''' The state byte comes first here, although the caller holds it as the third byte. In V4 the
    ''' states are 0 and 1, and any other value falls through to the final empty return. Category 0
    ''' with a second byte of 2 or more uses the Restore/Alarm pair in the Else branch.
    ''' </summary>
    Private Function EventsStateString(ByVal State As Byte, ByVal intEventDigit1 As Integer, ByVal intEventDigit2 As Integer) As String
        If (intEventDigit1 = 0) And (intEventDigit2 = 0) Then
            ' System Down / Up
            Select Case State
                Case 0
                    Return LocRM.GetString("Down")
                Case 1
                    Return LocRM.GetString("Up")
            End Select
        ElseIf (intEventDigit1 = 0) And (intEventDigit2 = 1) Then
            ' AC Restore / fail
            Select Case State
                Case 0
                    Return LocRM.GetString("Restore")
                Case 1
                    Return LocRM.GetString("Fail")
            End Select
        ElseIf (intEventDigit1 = 5) Or (intEventDigit1 = 6) Then
            ' Armed Close / Open
            Select Case State
                Case 0
                    Return LocRM.GetString("Close")
                Case 1
                    Return LocRM.GetString("Open")
            End Select
        ElseIf (intEventDigit1 = 15) Or (intEventDigit1 = 14) Or (intEventDigit1 = 13) Or (intEventDigit1 = 12) Then
            Return ""
        Else
            ' Everything else Restore / Alarm
            Select Case State
                Case 0
                    Return LocRM.GetString("Restore")
                Case 1
                    Return LocRM.GetString("Alarm")
            End Select
        End If

        Return ""

    End Function

    ''' <summary>
    ''' The V5 counterpart of EventsDigit1String. Each non-empty result ends with a space. It uses
    ''' the area keys without ":User", and codes 8 and 10 use different resource keys.
    ''' </summary>
    Public Function EventString(ByVal intEvent As Integer) As String
        ' v5 only
        Select Case intEvent
            Case 0
                Return ""
            Case 1
                Return LocRM.GetString("Event_Alarm:Zone") & " "
            Case 2
                Return LocRM.GetString("Event_Exclude:Zone") & " "
            Case 3
                Return LocRM.GetString("Event_AutoExclude:Zone") & " "
            Case 4
                Return ""
            Case 5
                Return LocRM.GetString("Event_Area1:") & " "
            Case 6
                Return LocRM.GetString("Event_Area2:") & " "
            Case 7
                Return LocRM.GetString("Event_RadioKeyLowBattery:User") & " "
            Case 8
                Return LocRM.GetString("Event_RadioKeyPanic:User") & " "
            Case 9
                Return LocRM.GetString("Event_RadioDetectorLowBattery:Zone") & " "
            Case 10
                Return LocRM.GetString("Event_RadioDetectorTamper:Zone") & " "
            Case 11
                Return LocRM.GetString("Event_RadioDetectorSupervision:Zone") & " "
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' Returns the source part with no trailing space. Zone-type categories show the number plus
    ''' one. For categories 5 and 6, IDs 0 to 55 become "User 1" to "User 56", IDs 90 to 97 become
    ''' "Auto Timer 1" to "Auto Timer 8" (92 gives 3), 56 and 57 are named, and 58 to 89 or above 97
    ''' give nothing.
    ''' </summary>
    Public Function EventIDString(ByVal intEvent As Integer, ByVal intEventID As Integer) As String
        ' v5 only
        Select Case intEvent
            Case 0
                Select Case intEventID
                    Case 0
                        Return LocRM.GetString("Power")
                    Case 1
                        Return LocRM.GetString("Mains")
                    Case 2
                        Return LocRM.GetString("PanelBattery")
                    Case 3
                        Return LocRM.GetString("RealTimeClockAdjusted")
                    Case Else
                        Return ""
                End Select
            Case 1 To 3, 7 To 11
                Return (intEventID + 1).ToString
            Case 5, 6
                If intEventID < 56 Then
                    Return "User " & (intEventID + 1).ToString
                ElseIf (intEventID >= 90) AndAlso (intEventID <= 97) Then
                    Return "Auto Timer " & (intEventID - 89).ToString
                ElseIf intEventID = 56 Then
                    Return LocRM.GetString("Keyswitch")
                ElseIf intEventID = 57 Then
                    Return LocRM.GetString("Shortcut")
                Else
                    Return ""
                End If
            Case 4
                Select Case intEventID
                    Case 0
                        Return LocRM.GetString("Duress")
                    Case 1
                        Return LocRM.GetString("KeyswitchTamperPanic")
                    Case 2
                        Return LocRM.GetString("Keypad_panic")
                    Case 4
                        Return LocRM.GetString("Medical")
                    Case 5
                        Return LocRM.GetString("Fire")
                    Case 6
                        Return LocRM.GetString("AccessInstallerMode")
                    Case 7
                        Return LocRM.GetString("ExternalTamper")
                    Case 8
                        Return LocRM.GetString("PanelTamper")
                    Case 9
                        Return LocRM.GetString("KeypadTamper")
                    Case Else
                        Return ""
                End Select
            Case Else
                Return ""
        End Select

    End Function

    ''' <summary>
    ''' In V5 the status codes are 0 and 2, not 0 and 1 as in V4. A status of 1 or any other unknown
    ''' value returns nothing. Non-empty results begin with a space, and the other parts have no
    ''' separator at this join, so the space is needed.
    ''' </summary>
    Public Function EventStatusString(ByVal intEvent As Integer, ByVal intEventID As Integer, ByVal intStatus As Integer) As String
        ' v5 only
        Select Case intEvent
            Case 0
                Select Case intEventID
                    Case 0
                        Select Case intStatus
                            Case 0
                                Return " " & LocRM.GetString("Down")
                            Case 2
                                Return " " & LocRM.GetString("Up")
                        End Select
                    Case 1
                        Select Case intStatus
                            Case 0
                                Return " " & LocRM.GetString("Restore")
                            Case 2
                                Return " " & LocRM.GetString("Fail")
                        End Select
                    Case 2
                        Select Case intStatus
                            Case 0
                                Return " " & LocRM.GetString("OK.")
                            Case 2
                                Return " " & LocRM.GetString("low.")
                        End Select
                End Select
            Case 5, 6
                Select Case intStatus
                    Case 0
                        Return " " & LocRM.GetString("Close")
                    Case 2
                        Return " " & LocRM.GetString("Open")
                End Select
            ' Status 2 only adds a period. For example, (1, 4, 2) gives the zone alarm prefix plus
            ' a space, then "5", then ".".
            Case 1 To 4, 7 To 11
                Select Case intStatus
                    Case 0
                        Return " " & LocRM.GetString("Restore")
                    Case 2
                        Return "."
                End Select
            Case Else
                Return ""
        End Select

        ' Reached when an inner Select matches nothing, such as category 0 with ID 3 or an
        ' unlisted status.
        Return ""

    End Function
End Class
