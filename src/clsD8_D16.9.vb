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
                ElseIf CustomerProductDetails.Version >= MAX_PACKET_DATA_LENGTH_V8 Then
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
        ElseIf CustomerProductDetails.Version >= MAX_PACKET_DATA_LENGTH_V8 Then
            DecodeProgramDataV60(CustomerProductDetails, ProductData)
        ElseIf CustomerProductDetails.Version >= 55 Then
            DecodeProgramDataV55(CustomerProductDetails, ProductData)
        ElseIf CustomerProductDetails.Version >= 50 Then
            DecodeProgramDataV50(CustomerProductDetails, ProductData)
        ElseIf CustomerProductDetails.Version >= 40 Then
            DecodeProgramDataV40(CustomerProductDetails, ProductData)
        End If
    End Sub

End Class
