''' <summary>
''' The D8/D16 and D16xCBus product classes: option memory maps per firmware version, the factory
''' default, and the events and panel status the panel sends back.
''' </summary>
Public Class D8D16ProductTests

    ''' <summary>
    ''' AlarmSupervisoryTime sits at a different address in each version's memory map; it goes out
    ''' there and comes back into tblD8_D16, marked as changed for the pages.
    ''' </summary>
    <Theory>
    <InlineData(LorroTix.ProductModels.D16, 40, 155)>
    <InlineData(LorroTix.ProductModels.D16, 50, 178)>
    <InlineData(LorroTix.ProductModels.D16, 55, 213)>
    <InlineData(LorroTix.ProductModels.D16, 60, 215)>
    <InlineData(LorroTix.ProductModels.D16, 80, 215)>
    <InlineData(LorroTix.ProductModels.D16, 100, 134)>
    <InlineData(LorroTix.ProductModels.D16xCBus, 1, 178)>
    <InlineData(LorroTix.ProductModels.D16xCBus, 13, 213)>
    <InlineData(LorroTix.ProductModels.D16xCBus, 14, 213)>
    Public Sub OptionIsEncodedAtTheVersionsAddressAndDecodedBack(Model As LorroTix.ProductModels, Version As Integer, Address As Integer)
        TestData.UseFreshDatabase()
        Dim customer As clsCustomer = TestData.AddClient("Memory map", Model, Version)
        Dim product As ILorroTix = LorroTix.getProductClass(Model)
        TestData.Execute("UPDATE tblD8_D16 SET AlarmSupervisoryTime = ? WHERE CustomerID = ?", 123, customer.CustomerID)

        Dim memory() As Byte = Nothing
        ' Encoding 123 must raise no dialog, and that exact byte must appear at the version's
        ' address: for example, 215 for versions 60 and 80 but 134 for version 100.
        Assert.Empty(TestData.CloseDialogs(Sub() memory = CType(product.getProductData(customer, LorroTix.ProductDataTypes.ProgramOptionsData), Byte())))
        Assert.Equal(CByte(123), memory(Address))

        ' The column is zeroed before decoding, so the 123 read afterwards can only have come from
        ' the memory image.
        TestData.Execute("UPDATE tblD8_D16 SET AlarmSupervisoryTime = ? WHERE CustomerID = ?", 0, customer.CustomerID)
        Assert.Empty(TestData.CloseDialogs(Sub() product.UpdateProductData(customer, LorroTix.ProductDataTypes.ProgramOptionsData, memory)))
        Assert.Equal(123L, CLng(TestData.Query("SELECT AlarmSupervisoryTime FROM tblD8_D16 WHERE CustomerID = ?", customer.CustomerID).Rows(0)(0)))
        ' After decoding, the option's entry in CheckData.OptionsChanged is left set.
        ' ReceivedEventsAndOptionsAreShown relies on this when it expects the option's label to be
        ' red.
        Assert.True(CheckData.OptionsChanged(clsD8_D16.ProductOption.AlarmSupervisoryTime))
    End Sub

    ''' <summary>
    ''' A flag goes out in its own bit of the version's memory map and comes back into its row.
    ''' </summary>
    <Theory>
    <InlineData(LorroTix.ProductModels.D16, 60, "tblD8_D16Zones", "ZoneReportRestore", "ZoneNumber = 1", 201, 1)>
    <InlineData(LorroTix.ProductModels.D16, 80, "tblD8_D16", "AlarmUserCodes13To16OutputPulse", "", 15, 32)>
    <InlineData(LorroTix.ProductModels.D16, 100, "tblD8_D16", "AlarmUserCodes13To16OutputPulse", "", 15, 32)>
    <InlineData(LorroTix.ProductModels.D16, 60, "tblD8_D16Zones", "ZoneNoMemoryWarning", "ZoneNumber = 1", 220, 1)>
    <InlineData(LorroTix.ProductModels.D16, 80, "tblD8_D16AuxilaryOutputs", "Aux3TelephoneRemoteToggle", "", 28, 16)>
    <InlineData(LorroTix.ProductModels.D16, 100, "tblD8_D16AuxilaryOutputs", "Aux3TelephoneRemoteToggle", "", 28, 16)>
    Public Sub FlagIsEncodedAtTheVersionsBitAndDecodedBack(Model As LorroTix.ProductModels, Version As Integer, Table As String, Column As String, Row As String, Address As Integer, Mask As Integer)
        TestData.UseFreshDatabase()
        Dim customer As clsCustomer = TestData.AddClient("Flag", Model, Version)
        Dim product As ILorroTix = LorroTix.getProductClass(Model)
        ' An empty Row gives " WHERE CustomerID = ?", which suits tables with one row per client;
        ' "ZoneNumber = 1" gives " WHERE CustomerID = ? AND ZoneNumber = 1".
        Dim where As String = " WHERE CustomerID = ?" & If(Row = "", "", " AND " & Row)
        TestData.Execute("UPDATE " & Table & " SET " & Column & " = ?" & where, True, customer.CustomerID)

        Dim memory() As Byte = Nothing
        Assert.Empty(TestData.CloseDialogs(Sub() memory = CType(product.getProductData(customer, LorroTix.ProductDataTypes.ProgramOptionsData), Byte())))
        ' Only the masked bit is checked, because other options may share the byte. For example,
        ' Mask 32 at byte 15 tests bit 5 and ignores bits 0 to 4 and 6 to 7.
        Assert.Equal(Mask, memory(Address) And Mask)

        ' Clearing the flag before decoding means the True read back proves the bit was decoded
        ' from the memory image.
        TestData.Execute("UPDATE " & Table & " SET " & Column & " = ?" & where, False, customer.CustomerID)
        Assert.Empty(TestData.CloseDialogs(Sub() product.UpdateProductData(customer, LorroTix.ProductDataTypes.ProgramOptionsData, memory)))
        Assert.True(CBool(TestData.Query("SELECT " & Column & " FROM " & Table & where, customer.CustomerID).Rows(0)(0)))
    End Sub

    ''' <summary>
    ''' From version 100, zone 1's no-memory warning (byte 139) and user 1's reader 1 enable (byte
    ''' 140) go out in their own bytes and both come back.
    ''' </summary>
    <Fact>
    Public Sub ZoneNoMemoryWarningAndReader1UserAreBothDecodedBack()
        TestData.UseFreshDatabase()
        Dim customer As clsCustomer = TestData.AddClient("Flags", LorroTix.ProductModels.D16, 100)
        Dim product As ILorroTix = LorroTix.getProductClass(customer.ProductModel)
        TestData.Execute("UPDATE tblD8_D16Zones SET ZoneNoMemoryWarning = ? WHERE CustomerID = ? AND ZoneNumber = 1", True, customer.CustomerID)
        TestData.Execute("UPDATE tblD8_D16Users SET UserReader1Enable = ? WHERE CustomerID = ? AND UserNumber = 1", True, customer.CustomerID)

        Dim memory() As Byte = Nothing
        Assert.Empty(TestData.CloseDialogs(Sub() memory = CType(product.getProductData(customer, LorroTix.ProductDataTypes.ProgramOptionsData), Byte())))
        ' Bit 0 of each byte is tested, so the two flags must come out in separate bytes, 139 and
        ' 140, rather than share one.
        Assert.Equal({1, 1}, {memory(139) And 1, memory(140) And 1})

        ' Both updates clear every zone and every user, not just number 1. Decoding must then set
        ' zone 1 and user 1 again, and leave the rest cleared.
        TestData.Execute("UPDATE tblD8_D16Zones SET ZoneNoMemoryWarning = ? WHERE CustomerID = ?", False, customer.CustomerID)
        TestData.Execute("UPDATE tblD8_D16Users SET UserReader1Enable = ? WHERE CustomerID = ?", False, customer.CustomerID)
        Assert.Empty(TestData.CloseDialogs(Sub() product.UpdateProductData(customer, LorroTix.ProductDataTypes.ProgramOptionsData, memory)))
        Dim users As DataTable = TestData.Query("SELECT UserReader1Enable FROM tblD8_D16Users WHERE CustomerID = ? AND UserNumber IN (1, 2) ORDER BY UserNumber", customer.CustomerID)
        Assert.True(CBool(TestData.Query("SELECT ZoneNoMemoryWarning FROM tblD8_D16Zones WHERE CustomerID = ? AND ZoneNumber = 1", customer.CustomerID).Rows(0)(0)))
        ' User 2 stays False, which shows that byte 140's bit 0 belongs to user 1 alone.
        Assert.Equal({True, False}, {CBool(users.Rows(0)(0)), CBool(users.Rows(1)(0))})
    End Sub

    ''' <summary>
    ''' DefaultP97E puts AlarmSupervisoryTime back to 24 and replaces zone 16's ID code. It returns
    ''' user 56's areas and arm-only to Area1 on, Area2 off and arm-only off, yet leaves user 99's
    ''' as they were set. Both users keep their name and code. The event rows, the clock hour and
    ''' the panel arming are left untouched.
    ''' </summary>
    <Fact>
    Public Sub FactoryDefaultResetsOptionsAndUserAreasAndKeepsUsersEventsClockAndStatus()
        TestData.UseFreshDatabase()
        Dim customer As clsCustomer = TestData.AddClient("Default", LorroTix.ProductModels.D16, 80)
        Dim id As Integer = customer.CustomerID
        TestData.Execute("UPDATE tblD8_D16 SET AlarmSupervisoryTime = ? WHERE CustomerID = ?", 123, id)
        TestData.Execute("UPDATE tblD8_D16Zones SET ZoneIdCode = ? WHERE CustomerID = ? AND ZoneNumber = ?", "9999", id, 16)
        ' Users 56 and 99 both get Area1 off, Area2 on and arm-only on, so any reset shows up as a
        ' difference from this starting state.
        TestData.Execute("UPDATE tblD8_D16Users SET UserName = ?, UserCode = ?, UserArea1 = ?, UserArea2 = ?, UserArmOnly = ? WHERE CustomerID = ? AND UserNumber IN (?, ?)",
                "Ann", "4321", False, True, True, id, 56, 99)
        TestData.Execute("UPDATE tblD8_D16Events SET EventData = ? WHERE CustomerID = ? AND EventNumber = ?", 7, id, 3)
        TestData.Execute("UPDATE tblD8_D16RealTimeClock SET RTCHour = ? WHERE CustomerID = ?", 5, id)
        TestData.Execute("UPDATE tblD8_D16PanelStatus SET Arming = ? WHERE CustomerID = ?", 9, id)

        ' DirectCast throws an InvalidCastException unless the D16 product class is a clsD8_D16.
        ' That type is what exposes DefaultP97E here.
        Assert.Empty(TestData.CloseDialogs(Sub() DirectCast(LorroTix.getProductClass(customer.ProductModel), clsD8_D16).DefaultP97E(customer)))

        Assert.Equal(24L, CLng(TestData.Query("SELECT AlarmSupervisoryTime FROM tblD8_D16 WHERE CustomerID = ?", id).Rows(0)(0)))
        Dim zones As DataTable = TestData.Query("SELECT ZoneIdCode FROM tblD8_D16Zones WHERE CustomerID = ? ORDER BY ZoneNumber", id)
        ' The default leaves exactly 16 zone rows. Because of the ORDER BY, row index 15 is zone
        ' 16.
        Assert.Equal(16, zones.Rows.Count)
        Assert.NotEqual("9999", zones.Rows(15)(0).ToString())
        Dim users As DataTable = TestData.Query("SELECT UserNumber, UserName, UserCode, UserArea1, UserArea2, UserArmOnly FROM tblD8_D16Users WHERE CustomerID = ? AND UserNumber IN (56, 99) ORDER BY UserNumber", id)
        Assert.Equal({"56", "Ann", "4321", "True", "False", "False"}, Texts(users.Rows(0)))
        Assert.Equal({"99", "Ann", "4321", "False", "True", "True"}, Texts(users.Rows(1)))
        ' The event table still holds 82 rows, and event 3 keeps its edited data, so the default
        ' does not clear or refill it.
        Assert.Equal(82, TestData.Query("SELECT * FROM tblD8_D16Events WHERE CustomerID = ?", id).Rows.Count)
        Assert.Equal(7L, CLng(TestData.Query("SELECT EventData FROM tblD8_D16Events WHERE CustomerID = ? AND EventNumber = 3", id).Rows(0)(0)))
        Assert.Equal(5L, CLng(TestData.Query("SELECT RTCHour FROM tblD8_D16RealTimeClock WHERE CustomerID = ?", id).Rows(0)(0)))
        Assert.Equal(9L, CLng(TestData.Query("SELECT Arming FROM tblD8_D16PanelStatus WHERE CustomerID = ?", id).Rows(0)(0)))
    End Sub

    ''' <summary>
    ''' Two 6-byte records with the newest-record index at 480: the newest becomes event 1 and the
    ''' one before it event 2; row 0 gets the panel time read first; the full year, as the events page
    ''' reads it from version 50.
    ''' </summary>
    <Theory>
    <InlineData(LorroTix.ProductModels.D16, 80)>
    <InlineData(LorroTix.ProductModels.D16xCBus, 14)>
    Public Sub EventsDecodeNewestFirstIntoTheEventRows(Model As LorroTix.ProductModels, Version As Integer)
        TestData.UseFreshDatabase()
        Dim customer As clsCustomer = TestData.AddClient("Events", Model, Version)
        Dim product As ILorroTix = LorroTix.getProductClass(customer.ProductModel)
        Dim events(480) As Byte
        ' Records are 6 bytes each, starting at offset 6, and byte 480 holds the index of the
        ' newest one. Here the index is 2, naming the record at offset 12; the array's 481 bytes
        ' end exactly at that index byte.
        events(480) = 2
        ' Record 2: event 3, ID 5, state 1, 14:30 on 15 July 2024.
        Array.Copy(New Byte() {3, 5, &H40 Or 30, 14, 15 * 4 + (7 >> 2), ((7 And 3) << 6) Or 24}, 0, events, 12, 6)
        ' Record 1: event 4 at 9:05 on 1 December 2023.
        Array.Copy(New Byte() {4, 0, 5, 9, 1 * 4 + (12 >> 2), ((12 And 3) << 6) Or 23}, 0, events, 6, 6)

        Assert.Empty(TestData.CloseDialogs(Sub()
                                               ' The five time bytes (minute, hour, day, month,
                                               ' year after 2000) land in row 0. There year 24 is
                                               ' stored as 2024, and the event fields are zero.
                                               product.UpdateProductData(customer, LorroTix.ProductDataTypes.EventsTime, New Byte() {45, 16, 20, 7, 24})
                                               product.UpdateProductData(customer, LorroTix.ProductDataTypes.EventsHistoryData, events)
                                           End Sub))

        Dim rows As DataTable = TestData.Query("SELECT EventNumber, EventData, EventDataID, EventDataStatus, EventTimeMinute, EventTimeHour, EventTimeDay, EventTimeMonth, EventTimeYear " &
                                               "FROM tblD8_D16Events WHERE CustomerID = ? AND EventNumber IN (0, 1, 2) ORDER BY EventNumber", customer.CustomerID)
        Assert.Equal({"0", "0", "0", "0", "45", "16", "20", "7", "2024"}, Texts(rows.Rows(0)))
        ' Byte 2 carries the status above the minute, so &H40 gives status 1. Byte 4 holds day*4
        ' plus the month's top two bits, and byte 5 holds the month's low two bits above the year.
        ' For 15 July 2024 the bytes are 61 and 216. Unpacking gives day 61>>2 = 15, month ((61
        ' And 3)<<2) Or (216>>6) = 7, and year (216 And 63)+2000 = 2024.
        Assert.Equal({"1", "3", "5", "1", "30", "14", "15", "7", "2024"}, Texts(rows.Rows(1)))
        ' The older record, at offset 6, becomes event 2. Its bytes 7 and 23 unpack to day 1,
        ' month (3<<2) Or 0 = 12, and year 2023; its ID and status are 0.
        Assert.Equal({"2", "4", "0", "0", "5", "9", "1", "12", "2023"}, Texts(rows.Rows(2)))
    End Sub

    ''' <summary>
    ''' Status words from 512 high byte first: zone 3 in alarm (word 5), area 1 armed (word 13), and
    ''' from version 80 the aux outputs at 544 (Aux 8), as bit maps the remote-control page reads.
    ''' </summary>
    <Fact>
    Public Sub PanelStatusDecodesIntoThePanelStatusRow()
        TestData.UseFreshDatabase()
        Dim customer As clsCustomer = TestData.AddClient("Status", LorroTix.ProductModels.D16, 80)
        Dim product As ILorroTix = LorroTix.getProductClass(customer.ProductModel)
        ' The status image runs to index 549, covering the words from 512 and the aux byte at 544.
        ' Word n takes bytes 512+2n (high) and 513+2n (low).
        Dim status(549) As Byte
        ' Setting the low byte of word 5 to 4 sets bit 2, which stands for zone 3; ZoneInAlarm
        ' reads back as 4.
        status(512 + 5 * 2 + 1) = 4
        status(512 + 13 * 2 + 1) = 1
        ' Setting the high byte of word 6 to 1 makes the word 256, which ZoneExcluded reads back.
        ' This shows the high byte comes first.
        status(512 + 6 * 2) = 1
        ' Setting bit 7 of byte 544 stands for Aux 8, and AuxOutputs reads back 128.
        status(544) = &H80

        Assert.Empty(TestData.CloseDialogs(Sub() product.UpdateProductData(customer, LorroTix.ProductDataTypes.ProductStatus, status)))

        Dim row As DataRow = TestData.Query("SELECT ZoneInAlarm, ZoneExcluded, Arming, AuxOutputs, StatusTime FROM tblD8_D16PanelStatus WHERE CustomerID = ?", customer.CustomerID).Rows(0)
        Assert.Equal({4L, 256L, 1L, 128L}, {CLng(row(0)), CLng(row(1)), CLng(row(2)), CLng(row(3))})
        ' StatusTime is stamped when the status is decoded, so it must fall within the last
        ' minute. It is parsed back from its string form.
        Assert.InRange(Date.Parse(row(4).ToString()), Date.Now.AddMinutes(-1), Date.Now)
    End Sub

    ''' <summary>
    ''' Every column is turned into text so that a whole row compares against one string array.
    ''' Booleans become "True" or "False", and numbers lose their type.
    ''' </summary>
    Private Shared Function Texts(Row As DataRow) As String()
        Return Array.ConvertAll(Row.ItemArray, Function(v) v.ToString())
    End Function

End Class
