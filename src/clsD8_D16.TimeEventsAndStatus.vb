#Region " Option Statements "

Option Strict On
Option Explicit On
#End Region

Partial Friend Class clsD8_D16
    Implements ILorroTix

#Region "Classes and structure"

#End Region

    Private Function EncodeTimeData(ByVal CustomerProductDetails As clsCustomer) As Byte()
        Dim dataDetails As New DataTable
        Dim strCustomerID As String
        Dim intEventTimeOffset As Integer
        Dim dataRow As DataRow
        Dim byteDateTime(PanelDataSize) As Byte


        Dim intMinutes As Integer
        Dim intHours As Integer
        Dim intDays As Integer
        Dim intMonths As Integer
        Dim intYears As Integer

        strCustomerID = CustomerProductDetails.CustomerID.ToString()
        Try
            ' If the fill reports failure, the buffer goes back all zeros; an empty table
            ' makes Rows(0) throw, which returns Nothing.
            If clsDatabase.FillDataTable(dataDetails, "SELECT * from tblD8_D16RealTimeClock WHERE CustomerID = " & strCustomerID) Then

                dataRow = dataDetails.Rows(0)
                ' Checked from the highest version down, so the first match wins; versions
                ' below 55 use 432.
                If CustomerProductDetails.Version >= 100 Then
                    intEventTimeOffset = 792
                ElseIf CustomerProductDetails.Version >= 80 Then
                    intEventTimeOffset = 542
                ElseIf CustomerProductDetails.Version >= 60 Then
                    intEventTimeOffset = 526
                ElseIf CustomerProductDetails.Version >= 55 Then
                    intEventTimeOffset = 468
                Else
                    intEventTimeOffset = 432
                End If

                intMinutes = CInt(dataRow("RTCMinute"))
                intHours = CInt(dataRow("RTCHour"))
                intDays = CInt(dataRow("RTCDay"))
                intMonths = CInt(dataRow("RTCMonth"))
                intYears = CInt(dataRow("RTCYear"))

                ' Zero day or month would make the Date constructor throw, so they become 1;
                ' the substituted 1 is also what gets written to the buffer.
                If intDays = 0 Then intDays = 1
                If intMonths = 0 Then intMonths = 1
                datePanelTime = New Date(intYears, intMonths, intDays, intHours, intMinutes, 0)

                byteDateTime(intEventTimeOffset + 0) = CByte(intMinutes)
                byteDateTime(intEventTimeOffset + 1) = CByte(intHours)
                byteDateTime(intEventTimeOffset + 2) = CByte(intDays)
                byteDateTime(intEventTimeOffset + 3) = CByte(intMonths)
                ' The year is stored as an offset from 2000, e.g. 2024 becomes 24; a year
                ' below 2000 or above 2255 overflows CByte and the method returns Nothing.
                byteDateTime(intEventTimeOffset + 4) = CByte(intYears - 2000)
                ' DayOfWeek counts Sunday as 0, so the panel gets 1 for Sunday through 7 for
                ' Saturday.
                byteDateTime(intEventTimeOffset + 5) = CByte(datePanelTime.DayOfWeek + 1)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
            Return Nothing
        End Try

        Return byteDateTime
    End Function


    Friend Sub DecodeData(ByVal CustomerProductDetails As clsCustomer, ByVal ProductDataType As TalleLix.LorroTix.ProductDataTypes, ByVal Data As Object) Implements ILorroTix.UpdateProductData
        ' Other data types are ignored; Data must be a Byte array or the cast throws.
        Select Case ProductDataType

            Case LorroTix.ProductDataTypes.EventsTime
                setEventsTime(CType(Data, Byte()))
            Case LorroTix.ProductDataTypes.EventsHistoryData
                DecodeEventsData(CustomerProductDetails, CType(Data, Byte()))
            Case LorroTix.ProductDataTypes.ProgramOptionsData
                DecodeProgramData(CustomerProductDetails, CType(Data, Byte()))
            Case LorroTix.ProductDataTypes.ProductStatus
                DecodePanelStatus(CustomerProductDetails, CType(Data, Byte()))
        End Select

    End Sub
    Private Sub DecodeProgramData(ByVal CustomerProductDetails As clsCustomer, ByVal ProductData As Byte())
        CheckData.ResetItemsChanged(1688)

        ' Versions below 40 match no branch, and nothing is decoded.
        If CustomerProductDetails.Version >= 100 Then
            DecodeProgramDataV100(CustomerProductDetails, ProductData)
        ElseIf CustomerProductDetails.Version >= 80 Then
            DecodeProgramDataV80(CustomerProductDetails, ProductData)
        ElseIf CustomerProductDetails.Version >= 60 Then
            DecodeProgramDataV60(CustomerProductDetails, ProductData)
        ElseIf CustomerProductDetails.Version >= 55 Then
            DecodeProgramDataV55(CustomerProductDetails, ProductData)
        ElseIf CustomerProductDetails.Version >= 50 Then
            DecodeProgramDataV50(CustomerProductDetails, ProductData)
        ElseIf CustomerProductDetails.Version >= 40 Then
            DecodeProgramDataV40(CustomerProductDetails, ProductData)
        End If
    End Sub

    ''' <summary>
    ''' From version 50 the events block holds 80 six-byte records, laid out as the D16xCBus reads
    ''' them, with the index of the newest record at 480 (EVENT_DATA_LENGTH_V5). Rows -1 and 0 get
    ''' the PC and panel times, rows 1 to 80 the events, newest first, with the year in full.
    ''' Below version 50 it holds 50 four-byte records with the newest index at 200
    ''' (EVENT_DATA_LENGTH_V4): byte 0 is the event type (high nibble) and ID (low nibble), the top
    ''' bit of byte 1 is the state, and the other 23 bits of bytes 1 to 3 are the panel's minute
    ''' counter at the event, the counter setEventsTime reads. Rows 1 to 50 get the events with the
    ''' year stored from 2000. setEventsTime must have run for the same upload.
    ''' </summary>
    Private Sub DecodeEventsData(ByVal CustomerProductDetails As clsCustomer, ByVal bytPanelData() As Byte)
        Const EVENT_SQL As String = "UPDATE tblD8_D16Events SET EventTimeMinute = ?, EventTimeHour = ?, EventTimeDay = ?, EventTimeMonth = ?, EventTimeYear = ?, " &
                                    "EventData = ?, EventDataID = ?, EventDataStatus = ? WHERE CustomerID = ? AND EventNumber = ?"
        Dim cmd As New OleDb.OleDbCommand
        Dim intCustomerID As Integer = CustomerProductDetails.CustomerID
        Dim intEventPointer As Integer
        Dim intRecord As Integer
        Dim intEvent As Integer
        Dim intStamp As Integer
        Dim dateEvent As Date
        Dim intRowsUpdated As Integer
        Dim intRowsExpected As Integer

        Try
            cmd.Connection = New OleDb.OleDbConnection(clsDatabase.ConnectStringBuild())
            cmd.Connection.Open()
            If CustomerProductDetails.Version >= 50 Then
                ' Any index above 79, such as 255 from an empty log, is taken as 79.
                intEventPointer = Math.Min(bytPanelData(EVENT_DATA_LENGTH_V5), 79)

                cmd.CommandText = "UPDATE tblD8_D16Events SET EventTimeMinute = ?, EventTimeHour = ?, EventTimeDay = ?, EventTimeMonth = ?, EventTimeYear = ? " &
                                  "WHERE CustomerID = ? AND EventNumber = ?"
                intRowsUpdated += ExecuteWithValues(cmd, dateCurrentTime.Minute, dateCurrentTime.Hour, dateCurrentTime.Day, dateCurrentTime.Month, dateCurrentTime.Year, intCustomerID, -1)
                intRowsUpdated += ExecuteWithValues(cmd, datePanelTime.Minute, datePanelTime.Hour, datePanelTime.Day, datePanelTime.Month, datePanelTime.Year, intCustomerID, 0)

                cmd.CommandText = EVENT_SQL
                For intEvent = 1 To 80
                    intRecord = intEventPointer * 6
                    ' Byte 2: status in the top 2 bits, minute below; byte 3: hour; byte 4: day in
                    ' the top 6 bits and the month's high 2 bits; byte 5: the month's low 2 bits and
                    ' the year after 2000.
                    intRowsUpdated += ExecuteWithValues(cmd, bytPanelData(intRecord + 2) And &H3F, bytPanelData(intRecord + 3) And &H1F,
                                                        bytPanelData(intRecord + 4) \ 4, (bytPanelData(intRecord + 4) And &H3) * 4 + bytPanelData(intRecord + 5) \ &H40,
                                                        (bytPanelData(intRecord + 5) And &H3F) + 2000, bytPanelData(intRecord), bytPanelData(intRecord + 1),
                                                        bytPanelData(intRecord + 2) \ &H40, intCustomerID, intEvent)
                    intEventPointer -= 1
                    If intEventPointer < 0 Then intEventPointer = 79
                Next
                intRowsExpected = 82
            Else
                intEventPointer = Math.Min(bytPanelData(EVENT_DATA_LENGTH_V4), 49)

                cmd.CommandText = EVENT_SQL
                For intEvent = 1 To 50
                    intRecord = intEventPointer * 4
                    intStamp = (bytPanelData(intRecord + 1) And &H7F) * 65536 + bytPanelData(intRecord + 2) * 256 + bytPanelData(intRecord + 3)
                    ' A stamp above the counter's present reading is from before the 23-bit counter
                    ' last rolled over.
                    If intStamp > intPanelTimer Then intStamp -= &H800000
                    dateEvent = dateCurrentTime.AddMinutes(intStamp - intPanelTimer)
                    intRowsUpdated += ExecuteWithValues(cmd, dateEvent.Minute, dateEvent.Hour, dateEvent.Day, dateEvent.Month, dateEvent.Year - 2000,
                                                        bytPanelData(intRecord) \ 16, bytPanelData(intRecord) And &HF, bytPanelData(intRecord + 1) \ &H80,
                                                        intCustomerID, intEvent)
                    intEventPointer -= 1
                    If intEventPointer < 0 Then intEventPointer = 49
                Next
                intRowsExpected = 50
            End If
            cmd.Connection.Close()

            If intRowsUpdated <> intRowsExpected Then
                MsgBox("Update database failed.", MsgBoxStyle.Critical, "Update")
            End If

        Catch ex As OleDb.OleDbException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SQL Error")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        End Try
    End Sub

    ''' <summary>
    ''' The status block starts at 512 with thirteen 16-bit zone maps (bit 0 = zone 1), high byte
    ''' first as in the program data, in the order the remote-control page reads them, then the
    ''' Arming, MiscellaneousAlarms and Outputs words, ending at STATUS_DATA_LENGTH_V56 (543). From
    ''' version 80 the block runs to 549 and byte 544 holds AuxOutputs (bit 0 = Aux 1); before that
    ''' AuxOutputs is stored as 0. StatusTime is the PC time of the decode.
    ''' </summary>
    Private Sub DecodePanelStatus(ByVal CustomerProductDetails As clsCustomer, ByVal bytPanelData() As Byte)
        Dim cmd As New OleDb.OleDbCommand
        Dim lstValues As New List(Of Object)
        Dim intWord As Integer
        Dim dateStatusTime As Date = Date.Now

        Try
            ' Jet refuses a date parameter with a fraction of a second, so whole seconds are kept.
            lstValues.Add(dateStatusTime.AddTicks(-(dateStatusTime.Ticks Mod TimeSpan.TicksPerSecond)))
            For intWord = 0 To 15
                lstValues.Add(bytPanelData(512 + intWord * 2) * 256 + bytPanelData(513 + intWord * 2))
            Next
            If CustomerProductDetails.Version >= 80 Then lstValues.Add(CInt(bytPanelData(544))) Else lstValues.Add(0)
            lstValues.Add(CustomerProductDetails.CustomerID)

            cmd.Connection = New OleDb.OleDbConnection(clsDatabase.ConnectStringBuild())
            cmd.Connection.Open()
            cmd.CommandText = "UPDATE tblD8_D16PanelStatus SET StatusTime = ?, ZoneInputUnsealed = ?, ZoneRadioUnsealed = ?, ZoneCBusUnsealed = ?, " &
                              "ZoneInDelay = ?, ZoneInDoubleTrigger = ?, ZoneInAlarm = ?, ZoneExcluded = ?, ZoneAutoExcluded = ?, ZoneSupervisionFailPending = ?, " &
                              "ZoneSupervisionFail = ?, ZoneDoorsOpen = ?, ZoneDetectorLowBattery = ?, ZoneDetectorTamper = ?, Arming = ?, MiscellaneousAlarms = ?, " &
                              "Outputs = ?, AuxOutputs = ? WHERE CustomerID = ?"
            If ExecuteWithValues(cmd, lstValues.ToArray()) <> 1 Then
                MsgBox("Update database failed.", MsgBoxStyle.Critical, "Update")
            End If
            cmd.Connection.Close()

        Catch ex As OleDb.OleDbException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SQL Error")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        End Try
    End Sub

    ''' <summary>
    ''' Binds the values in order to the command's ? placeholders, runs it once and returns the
    ''' number of rows changed.
    ''' </summary>
    Private Function ExecuteWithValues(ByVal cmd As OleDb.OleDbCommand, ByVal ParamArray Values() As Object) As Integer
        cmd.Parameters.Clear()
        For Each Value As Object In Values
            cmd.Parameters.AddWithValue("?", Value)
        Next
        Return cmd.ExecuteNonQuery()
    End Function

End Class
