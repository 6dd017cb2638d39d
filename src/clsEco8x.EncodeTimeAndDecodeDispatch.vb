' Turns the stored real-time clock row for a customer into a panel data buffer, and routes
' incoming panel data to decoders by its data type. EncodeTimeDataV1 reads the clock fields and
' records them in datePanelTime. It then writes six bytes at a position set by
' Globals.cCustomer.Version. DecodeData sends program data on to a decoder picked by the passed
' customer's Version.
Partial Friend Class clsEco8x
    Implements ILorroTix

    Private Function EncodeTimeDataV1(ByVal CustomerProductDetails As clsCustomer) As Byte()

        Dim sSQL As String
        Dim TimeDataTable As New DataTable
        Dim intMinute As Integer
        Dim intHour As Integer
        Dim intDay As Integer
        Dim intMonth As Integer
        Dim intYear As Integer
        Dim CustomerID As String
        Dim commsData(PanelDataSize) As Byte
        Dim StartOffset As Integer

        CustomerID = CustomerProductDetails.CustomerID.ToString

        'Read time from database for writing to panel
        Try
            sSQL = "SELECT * from tblEco8RealTimeClock WHERE CustomerID = " + CustomerID
            If clsDatabase.FillDataTable(TimeDataTable, sSQL) Then
                With TimeDataTable.Rows.Item(0)
                    intMinute = CInt(.Item("RTCMinute"))
                    intHour = CInt(.Item("RTCHour"))
                    intDay = CInt(.Item("RTCDay"))
                    intMonth = CInt(.Item("RTCMonth"))
                    intYear = CInt(.Item("RTCYear"))
                    ' DateTime rejects a zero day or month, so a stored 0/0/2023 becomes 1 January
                    ' 2023.
                    If intDay = 0 Then intDay = 1
                    If intMonth = 0 Then intMonth = 1
                    datePanelTime = New DateTime(intYear, intMonth, intDay, intHour, intMinute, 0)
                    ' Version 15 or above gives 244, version 14 gives 241, and older versions give
                    ' 240. The buffer must reach StartOffset + 5.
                    If Globals.cCustomer.Version >= 15 Then StartOffset = 244 Else If Globals.cCustomer.Version >= 14 Then StartOffset = 241 Else StartOffset = 240
                    commsData(StartOffset) = CByte(intMinute)
                    commsData(StartOffset + 1) = CByte(intHour)
                    commsData(StartOffset + 2) = CByte(intDay)
                    commsData(StartOffset + 3) = CByte(intMonth)
                    ' The year is sent as an offset from 2000, so 2024 is written as 24. A year
                    ' outside 2000–2255 makes CByte throw, which the Catch below handles.
                    commsData(StartOffset + 4) = CByte(intYear - 2000)
                    ' DayOfWeek counts Sunday as 0, so adding 1 sends Sunday as 1 and Saturday as
                    ' 7.
                    commsData(StartOffset + 5) = CByte(CInt(datePanelTime.DayOfWeek) + 1)
                End With
            Else
                ' Returning Nothing tells the caller that no clock row could be read.
                Return Nothing
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
            Return Nothing
        End Try

        Return commsData

    End Function
    ''' <summary>
    ''' Any data type not listed below is ignored.
    ''' </summary>
    Friend Sub DecodeData(ByVal CustomerProductDetails As clsCustomer, ByVal ProductDataType As LorroTix.ProductDataTypes, ByVal Data As Object) Implements ILorroTix.UpdateProductData

        Select Case ProductDataType
            Case LorroTix.ProductDataTypes.EventsHistoryData
                DecodeEventsData(CustomerProductDetails, CType(Data, Byte())) 'Read events log
            Case LorroTix.ProductDataTypes.ProgramOptionsData
                DecodeProgramData(CustomerProductDetails, CType(Data, Byte())) 'Read configuration
            Case LorroTix.ProductDataTypes.EventsTime
                setEventsTime(CType(Data, Byte()))
        End Select

    End Sub

    Private Sub DecodeProgramData(ByVal CustomerProductDetails As clsCustomer, ByVal ProductData As Byte())

        ' The checks run from the highest version down, so version 16 falls into the V15 decoder.
        If CustomerProductDetails.Version >= 15 Then
            DecodeProgramDataV15(CustomerProductDetails, ProductData)
        ElseIf CustomerProductDetails.Version >= 14 Then
            DecodeProgramDataV14(CustomerProductDetails, ProductData)
        Else
            DecodeProgramDataV1(CustomerProductDetails, ProductData)
        End If

    End Sub

End Class
