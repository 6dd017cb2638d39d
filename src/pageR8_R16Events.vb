' Shows up to twenty stored panel events for the current customer, each as a time label and a
' description label. On load, the label arrays are filled from the form's controls, then
' RefreshFormData queries tblR8_R16Events once per event number and writes the formatted time and
' decoded text into the matching labels. CreateEventsDataString turns the packed event byte into
' localized text: the top nibble picks the kind of event and the bottom nibble gives a zone or
' user number. setControlIndexes must run before RefreshFormData, because the arrays hold Nothing
' until then.
Option Strict On
Option Explicit On
Imports System.Data.OleDb


Public Class pageR8_R16Events
    Const NO_OF_EVENTS As Integer = 20
    ''' <summary>
    ''' Upper bound NO_OF_EVENTS gives 21 slots; slot 0 stays unused so that indexes 1 to 20 match
    ''' the EventNumber column.
    ''' </summary>
    Dim lblEventTime(NO_OF_EVENTS) As Label
    Dim lblEvent(NO_OF_EVENTS) As Label
    '--------------------------------------------------------------------------------
    Private Sub pageR8_R16Events_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The order matters: RefreshFormData indexes these arrays and would fail on Nothing
        ' entries if the controls were not mapped first.
        setControlIndexes()
        RefreshFormData()
    End Sub

    Private Sub setControlIndexes()


        lblEventTime(1) = lblEvent1Time
        lblEventTime(2) = lblEvent2Time
        lblEventTime(3) = lblEvent3Time
        lblEventTime(4) = lblEvent4Time
        lblEventTime(5) = lblEvent5Time
        lblEventTime(6) = lblEvent6Time
        lblEventTime(7) = lblEvent7Time
        lblEventTime(8) = lblEvent8Time
        lblEventTime(9) = lblEvent9Time
        lblEventTime(10) = lblEvent10Time
        lblEventTime(11) = lblEvent11Time
        lblEventTime(12) = lblEvent12Time
        lblEventTime(13) = lblEvent13Time
        lblEventTime(14) = lblEvent14Time
        lblEventTime(15) = lblEvent15Time
        lblEventTime(16) = lblEvent16Time
        lblEventTime(17) = lblEvent17Time
        lblEventTime(18) = lblEvent18Time
        lblEventTime(19) = lblEvent19Time
        lblEventTime(20) = lblEvent20Time


        lblEvent(1) = lblEvent1
        lblEvent(2) = lblEvent2
        lblEvent(3) = lblEvent3
        lblEvent(4) = lblEvent4
        lblEvent(5) = lblEvent5
        lblEvent(6) = lblEvent6
        lblEvent(7) = lblEvent7
        lblEvent(8) = lblEvent8
        lblEvent(9) = lblEvent9
        lblEvent(10) = lblEvent10
        lblEvent(11) = lblEvent11
        lblEvent(12) = lblEvent12
        lblEvent(13) = lblEvent13
        lblEvent(14) = lblEvent14
        lblEvent(15) = lblEvent15
        lblEvent(16) = lblEvent16
        lblEvent(17) = lblEvent17
        lblEvent(18) = lblEvent18
        lblEvent(19) = lblEvent19
        lblEvent(20) = lblEvent20

    End Sub
    '--------------------------------------------------------------------------------
    Public Sub RefreshFormData()
        Dim strConnect As String = clsDatabase.ConnectStringBuild()
        Dim cmdData As OleDbCommand = Nothing
        Dim rsData As OleDbDataReader = Nothing
        ' dtmDate is never assigned, so it holds Date.MinValue; adding EventTime ticks to it reads
        ' the stored value as ticks counted from that date.
        Dim intEventIndex As Integer
        Dim lngEventTime As Long
        Dim dtmDate, dtmTime As Date
        Try

            cmdData = New OleDbCommand

            cmdData.Connection = New OleDbConnection(strConnect)
            cmdData.Connection.Open()

            ' One query runs per event number on the same open connection. Parameters are cleared
            ' each pass because OleDb binds the ? placeholders by position, so exactly CustomerID
            ' then EventNumber must be present.
            For intEventIndex = 1 To NO_OF_EVENTS
                cmdData.CommandText = "SELECT * from tblR8_R16Events WHERE CustomerID = ? AND EventNumber = ?"
                cmdData.Parameters.Clear()
                cmdData.Parameters.AddWithValue("@CustomerID", cCustomer.CustomerID)
                cmdData.Parameters.AddWithValue("@EventNumber", intEventIndex)

                rsData = cmdData.ExecuteReader()
                ' If there is no row, or EventTime is zero or negative, both labels keep whatever
                ' text they already had.
                If rsData.Read = True Then

                    lngEventTime = CLng(rsData("EventTime"))
                    If lngEventTime > 0 Then
                        dtmTime = dtmDate.AddTicks(lngEventTime)
                        lblEventTime(intEventIndex).Text = dtmTime.ToString("f")
                        lblEvent(intEventIndex).Text = CreateEventsDataString(CType(rsData("EventData"), Integer))
                    End If
                End If
                ' The reader must be closed before the next ExecuteReader on this connection,
                ' which allows only one open reader at a time.
                rsData.Close()
            Next


            cmdData.Connection.Close()


        Catch ex As OleDbException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SQL Error")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        Finally
            ' Runs on success and on error, so the reader and connection are released even when
            ' the loop aborted partway.
            If rsData IsNot Nothing AndAlso Not rsData.IsClosed Then rsData.Close()
            If cmdData IsNot Nothing AndAlso cmdData.Connection IsNot Nothing Then cmdData.Connection.Close()
        End Try
    End Sub
    Private Function CreateEventsDataString(ByVal intEventData As Integer) As String
        Dim intOutEvtDigit As Integer
        Dim intEventData2 As Integer
        Dim fltEventType As Double
        Dim chrMessage As String
        Dim bNew As Boolean

        CreateEventsDataString = ""
        chrMessage = ""
        ' bNew decides whether zone numbers are shown one-based: the raw nibble 0 to 15 becomes 1
        ' to 16. User numbers are never shifted.
        If cCustomer.Version >= 20 OrElse cCustomer.ProductModel = LorroTix.ProductModels.R8CBus OrElse cCustomer.ProductModel = LorroTix.ProductModels.R16CBus Then
            bNew = True
        Else
            bNew = False
        End If

        ' Example: intEventData 37 gives 37 And 15 = 5 here and (37 And 240) / 16 = 32 / 16 = 2
        ' below, which is an auto-exclude of zone 5, or zone 6 when bNew is set.
        intEventData2 = intEventData And 15 'Bottom Nibble
        intOutEvtDigit = intEventData2
        ' Calculate event type:
        fltEventType = ((intEventData And 240) / 16) ' top nibble

        If fltEventType = 0 Then
            If bNew Then intOutEvtDigit += 1
            chrMessage = " " & LocRM.GetString("Event_Alarm:Zone") & " " & intOutEvtDigit.ToString
        ElseIf fltEventType = 1 Then
            If bNew Then intOutEvtDigit += 1
            chrMessage = " " & LocRM.GetString("Event_ManualExclude:Zone") & " " & intOutEvtDigit.ToString
        ElseIf fltEventType = 2 Then
            If bNew Then intOutEvtDigit += 1
            chrMessage = " " & LocRM.GetString("Event_AutoExclude:Zone") & " " & intOutEvtDigit.ToString
        ElseIf fltEventType = 3 Then
            ' Only sub-codes 0 to 7 are mapped; 8 to 15 match no case and leave the message empty.
            Select Case intEventData2
                Case 0 : chrMessage = " " & LocRM.GetString("MainsFail")
                Case 1 : chrMessage = " " & LocRM.GetString("BatteryFail")
                Case 2 : chrMessage = " " & LocRM.GetString("Duress")
                Case 3 : chrMessage = " " & LocRM.GetString("Panel/SirenTamper")
                Case 4 : chrMessage = " " & LocRM.GetString("KeypadPanic")
                Case 5 : chrMessage = " " & LocRM.GetString("FireAlarm")
                Case 6 : chrMessage = " " & LocRM.GetString("RadioJamming")
                Case 7 : chrMessage = " " & LocRM.GetString("RadioSubstitution")
            End Select
        ElseIf fltEventType = 4 Then
            chrMessage = " " & LocRM.GetString("Armed")
            ' Armed, Monitor and MedicalAlarm add a user number only when it is nonzero, so user 0
            ' shows the bare event text.
            If intEventData2 > 0 Then chrMessage = chrMessage & LocRM.GetString("Event_:User") & " " & intEventData2.ToString
        ElseIf fltEventType = 5 Then
            chrMessage = " " & LocRM.GetString("Monitor")
            If intEventData2 > 0 Then chrMessage = chrMessage & LocRM.GetString("Event_:User") & " " & intEventData2.ToString
        ElseIf fltEventType = 6 Then
            ' Disarmed, low-battery key and user panic always append the user number, including 0.
            chrMessage = " " & LocRM.GetString("Event_Disarmed:User") & " " & intEventData2.ToString
        ElseIf fltEventType = 7 Then
            chrMessage = " " & LocRM.GetString("Event_RadioKeyLowBattery:User") & " " & intEventData2.ToString
        ElseIf fltEventType = 8 Then
            chrMessage = " " & LocRM.GetString("Event_Panic:User") & " " & intEventData2.ToString
        ElseIf fltEventType = 9 Then
            If bNew Then intOutEvtDigit += 1
            chrMessage = " " & LocRM.GetString("Event_RadioDetectorLowBattery:Zone") & " " & intOutEvtDigit.ToString
        ElseIf fltEventType = 10 Then
            If bNew Then intOutEvtDigit += 1
            chrMessage = " " & LocRM.GetString("Event_DetectorTamper:Zone") & " " & intOutEvtDigit.ToString
        ElseIf fltEventType = 11 Then
            If bNew Then intOutEvtDigit += 1
            chrMessage = " " & LocRM.GetString("Event_DetectorSupervision:Zone") & " " & intOutEvtDigit.ToString
        ElseIf fltEventType = 12 Then
            ' Radio panic
            chrMessage = " " & LocRM.GetString("Event_PanicButtonSupervision:User") & " " & intEventData2.ToString
        ElseIf fltEventType = 13 Then
            chrMessage = " " & LocRM.GetString("MedicalAlarm")
            If intEventData2 > 0 Then chrMessage = chrMessage & LocRM.GetString("Event_:User") & " " & intEventData2.ToString
        End If

        ' Event types 14 and 15 match no branch, so they return an empty string; every other
        ' result starts with a space.
        Return chrMessage

    End Function
End Class
