' Decodes the panel's event log from a raw byte block and writes it into the tblD8_D16Events table
' for one customer, and declares the page, user and zone enumerations. DecodeEventsData passes the
' data to DecodeEventsDataV1, which builds a list of UPDATE statements and sends them to
' clsDatabase.ExecuteSQLUpdateStatement in a single call. Row -1 receives the class field
' dateCurrentTime and row 0 receives datePanelTime, so both fields must be set before decoding.
' Rows 1 to 80 receive events read backwards through an 80-entry circular buffer of 6-byte
' records.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Partial Friend Class clsD16xCBus
    Implements TalleLix.ILorroTix



    Private Sub DecodeEventsData(ByVal CustomerProductDetails As clsCustomer, ByVal ProductData() As Byte)
        ' Passes the data straight to the V1 decoder.
        DecodeEventsDataV1(CustomerProductDetails, ProductData)
    End Sub

    ''' <summary>
    ''' bytPanelData needs at least 481 bytes: records fill bytes 0 to 479 and byte 480 holds the
    ''' pointer. UPDATE never inserts, so the rows for EventNumber -1 to 80 must already exist for
    ''' this customer.
    ''' </summary>
    Private Sub DecodeEventsDataV1(ByVal CustomerProductDetails As clsCustomer, ByVal bytPanelData() As Byte)
        Dim strUpdateQuery As String
        Dim intLoop As Integer
        Dim intEventPointer As Integer
        Dim listQueries As New List(Of String)
        Dim strCustomer As String

        strCustomer = CustomerProductDetails.CustomerID.ToString
        'Get the pointer to the current event. This has to be in the range 0 to 79;
        'if it isn't then it must be 255 so we set it to 79.
        'In addition, this is the last event in a list running from 79 down to 0.
        intEventPointer = bytPanelData(480)

        ' Values from 80 to 254 are also clamped to 79, not only 255.
        If intEventPointer > 79 Then intEventPointer = 79

        Dim strTableName As String

        Try

            strTableName = "tblD8_D16Events"

            'Start with the current time, then the panel time
            strUpdateQuery = "UPDATE " & strTableName & " SET "
            strUpdateQuery = strUpdateQuery & "EventTimeMinute = " & dateCurrentTime.Minute.ToString & ", "
            strUpdateQuery = strUpdateQuery & "EventTimeHour = " & dateCurrentTime.Hour.ToString & ", "
            strUpdateQuery = strUpdateQuery & "EventTimeDay = " & dateCurrentTime.Day.ToString & ", "
            strUpdateQuery = strUpdateQuery & "EventTimeMonth = " & dateCurrentTime.Month.ToString & ", "
            strUpdateQuery = strUpdateQuery & "EventTimeYear = " & dateCurrentTime.Year.ToString
            strUpdateQuery = strUpdateQuery & " WHERE CustomerID = " & strCustomer & " AND EventNumber = -1"
            listQueries.Add(strUpdateQuery)

            strUpdateQuery = "UPDATE " & strTableName & " SET "
            strUpdateQuery = strUpdateQuery & "EventTimeMinute = " & datePanelTime.Minute.ToString & ", "
            strUpdateQuery = strUpdateQuery & "EventTimeHour = " & datePanelTime.Hour.ToString & ", "
            strUpdateQuery = strUpdateQuery & "EventTimeDay = " & datePanelTime.Day.ToString & ", "
            strUpdateQuery = strUpdateQuery & "EventTimeMonth = " & datePanelTime.Month.ToString & ", "
            strUpdateQuery = strUpdateQuery & "EventTimeYear = " & datePanelTime.Year.ToString
            strUpdateQuery = strUpdateQuery & " WHERE CustomerID = " & strCustomer & " AND EventNumber = 0"
            listQueries.Add(strUpdateQuery)

            'Start with the most recent event and work backwards along the circular buffer
            For intLoop = 1 To 80
                strUpdateQuery = "UPDATE " & strTableName & " SET "
                ' Record layout at pointer*6: byte 0 is data, byte 1 is ID, byte 2 is minute in
                ' its low 6 bits and status in its top 2, byte 3 is hour in its low 5 bits, and
                ' bytes 4 and 5 pack day, month and year. For example, pointer 3 reads bytes 18 to
                ' 23.
                strUpdateQuery = strUpdateQuery & "EventTimeMinute = " & (bytPanelData(intEventPointer * 6 + 2) And &H3F).ToString & ", "
                strUpdateQuery = strUpdateQuery & "EventTimeHour = " & (bytPanelData(intEventPointer * 6 + 3) And &H1F).ToString & ", "
                strUpdateQuery = strUpdateQuery & "EventTimeDay = " & (bytPanelData(intEventPointer * 6 + 4) \ 4).ToString & ", "
                ' Month takes its high 2 bits from byte 4 and its low 2 bits from the top of byte
                ' 5. For example, byte 4 = 122 gives day 122\4 = 30 and (122 And 3)*4 = 8; byte 5
                ' = 88 adds 88\64 = 1 for month 9, and 88 And 63 = 24 gives year 2024.
                strUpdateQuery = strUpdateQuery & "EventTimeMonth = " & ((bytPanelData(intEventPointer * 6 + 4) And &H3) * 4 + bytPanelData(intEventPointer * 6 + 5) \ &H40).ToString & ", "
                strUpdateQuery = strUpdateQuery & "EventTimeYear = " & ((bytPanelData(intEventPointer * 6 + 5) And &H3F) + 2000).ToString & ", "
                strUpdateQuery = strUpdateQuery & "EventData = " & bytPanelData(intEventPointer * 6 + 0).ToString & ", "
                strUpdateQuery = strUpdateQuery & "EventDataID = " & bytPanelData(intEventPointer * 6 + 1).ToString & ", "
                strUpdateQuery = strUpdateQuery & "EventDataStatus = " & (bytPanelData(intEventPointer * 6 + 2) \ &H40).ToString
                ' EventNumber 1 is the newest event and 80 the oldest, because the loop walks
                ' backwards from the pointer.
                strUpdateQuery = strUpdateQuery & " WHERE CustomerID = " & strCustomer & " AND EventNumber = " & intLoop.ToString
                listQueries.Add(strUpdateQuery)

                'Decrement pointer to get to the next entry
                intEventPointer -= 1
                'If the pointer goes below 0 move it around to 79
                If intEventPointer < 0 Then intEventPointer = 79

            Next

            ' Every query goes to the database in one call; a failure is only reported in a
            ' message box and is not thrown.
            If Not clsDatabase.ExecuteSQLUpdateStatement(listQueries) Then
                MsgBox("Update database failed.", MsgBoxStyle.Critical, "Update")
            End If

        Catch exSQL As Exception
            ' Any exception raised while building or running the queries is shown to the user here
            ' and is not rethrown.
            MsgBox(exSQL.Message, MsgBoxStyle.Critical, "General Error")
        End Try

    End Sub

    ''' <summary>
    ''' Members after Main take implicit values 1 to 9 in declaration order.
    ''' </summary>
    Public Enum D16Page
        Main = 0
        Options2
        Zones
        Users
        Dialler
        AuxilaryOutputs
        AccessControl
        CBus
        RealTimeClock
        Events
    End Enum

    Public Enum UserTypes
        KeypadCode
        RadioKey
        WiegandReader
    End Enum

    Public Enum ZoneTypes
        WiredZone
        RadioPIR
        RadioReedSwitch
    End Enum

End Class
