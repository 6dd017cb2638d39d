' Builds a byte buffer from the panel clock stored in the database, and routes incoming product
' data to the matching decoder. Globals.cCustomer.Version sets the buffer length and where the six
' time bytes sit, with separate cases for 14 and up, 13, and older. EncodeTimeData also keeps the
' built date in datePanelTime. UpdateProductData forwards to DecodeData, which casts the payload
' to a byte array and chooses handling by data type; program data is further split by version.
Partial Friend Class clsD16xCBus
    Implements ILorroTix

#Region "Encode Panel Time"

    Private Function EncodeTimeData(ByVal CustomerProductDetails As clsCustomer) As Byte()
        Dim dTData As New DataTable
        Dim strSQL As String, nMins As Integer, nHours As Integer
        Dim nDay As Integer, nMonth As Integer, nYear As Integer
        Dim sCustID As String = CustomerProductDetails.CustomerID.ToString
        Dim bytData() As Byte
        Dim Index As Integer

        ' Version 14 gives 576 bytes with the time at 570 to 575, ending the array; version 13
        ' gives 574 bytes ending at 573; older gives 540 bytes with the time at 532 to 537.
        If Globals.cCustomer.Version >= 14 Then
            ReDim bytData(575)
            Index = 570
        ElseIf Globals.cCustomer.Version >= 13 Then
            ReDim bytData(573)
            Index = 568
        Else
            ReDim bytData(539)
            Index = 532
        End If

        Try
            strSQL = "SELECT * from tblD8_D16RealTimeClock WHERE CustomerID = " + sCustID

            If clsDatabase.FillDataTable(dTData, strSQL) = True Then

                ' Only the first row is read; a result with no rows throws here and is reported by
                ' the Catch.
                Dim drData As DataRow = dTData.Rows(0)
                nMins = drData.Item("RTCMinute")
                nHours = drData.Item("RTCHour")
                nDay = drData.Item("RTCDay")
                nMonth = drData.Item("RTCMonth")
                nYear = drData.Item("RTCYear")
                ' A stored zero day or month becomes 1 so the Date constructor accepts it.
                If nDay = 0 Then nDay = 1
                If nMonth = 0 Then nMonth = 1
                datePanelTime = New Date(nYear, nMonth, nDay, nHours, nMins, 0)

                'Write data times to 'Event Array' for writing to position 0
                bytData(Index) = nMins
                bytData(Index + 1) = nHours
                bytData(Index + 2) = nDay
                bytData(Index + 3) = nMonth
                ' The year is stored as an offset, so 2024 is written as 24.
                bytData(Index + 4) = nYear - 2000
                ' DayOfWeek is 0 for Sunday, so this byte runs from 1 for Sunday to 7 for
                ' Saturday.
                bytData(Index + 5) = datePanelTime.DayOfWeek + 1
            Else
                Return Nothing
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
            Return Nothing
        End Try

        Return bytData
    End Function
#End Region

    Friend Sub DecodeData(ByVal CustomerProductDetails As clsCustomer, ByVal ProductDataType As LorroTix.ProductDataTypes, ByVal Data As Object)

        ' Other data types are ignored, and a payload that is not a Byte array makes DirectCast
        ' throw.
        Select Case ProductDataType
            Case LorroTix.ProductDataTypes.EventsHistoryData
                DecodeEventsData(CustomerProductDetails, DirectCast(Data, Byte()))

            Case LorroTix.ProductDataTypes.ProgramOptionsData
                DecodeProgramData(CustomerProductDetails, DirectCast(Data, Byte()))

            Case LorroTix.ProductDataTypes.EventsTime
                setEventsTime(DirectCast(Data, Byte()))

        End Select

    End Sub

    Private Sub UpdateProductData(CustomerProductDetails As clsCustomer, ProductDataType As LorroTix.ProductDataTypes, Data As Object) Implements ILorroTix.UpdateProductData
        DecodeData(CustomerProductDetails, ProductDataType, Data)
    End Sub

    Private Sub DecodeProgramData(ByVal CustomerProductDetails As clsCustomer, ByVal ProductData() As Byte)
        ' The change markers are cleared before any version's decoder runs.
        CheckData.ResetItemsChanged(clsD8_D16.ProductOption.NumberOfItems) 'All program options

        If Globals.cCustomer.Version >= 14 Then
            DecodeProgramDataV14(CustomerProductDetails, ProductData)
        ElseIf Globals.cCustomer.Version >= 13 Then
            DecodeProgramDataV13(CustomerProductDetails, ProductData)
        Else
            DecodeProgramDataV1(CustomerProductDetails, ProductData)
        End If
    End Sub

End Class
