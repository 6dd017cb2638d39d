''' <summary>
''' The R8/R16 and R8/R16 C-Bus products: options through each version's panel image, the main
''' page's factory default, and the C-Bus page's output control value check.
''' </summary>
Public Class R8R16ProductTests

    ''' <summary>
    ''' An option set in the tables is sent at the address of its version's image (V1 below
    ''' version 2.0, V2 from 2.0, C-Bus V1), and receiving that image after a factory default
    ''' gives the option back. The C-Bus zone entry delay rows use the zones page's values 0/1/2.
    ''' </summary>
    <Theory>
    <InlineData(LorroTix.ProductModels.R8, 19, "tblR8_R16Main", 0, "AlarmResetTime", 3, 337, &HFF, 3)>
    <InlineData(LorroTix.ProductModels.R8, 19, "tblR8_R16Users", 10, "UserOperation", 5, 328, &HFF, 5)>
    <InlineData(LorroTix.ProductModels.R8Version2, 20, "tblR8_R16Zones", 1, "ZoneLockout", True, 447, 1, 1)>
    <InlineData(LorroTix.ProductModels.R16, 20, "tblR8_R16Zones", 9, "ZoneLockout", True, 446, 1, 1)>
    <InlineData(LorroTix.ProductModels.R8CBus, 10, "tblR8_R16Users", 2, "UserOperation", 5, 358, &HF0, &H50)>
    <InlineData(LorroTix.ProductModels.R8CBus, 10, "tblR8_R16CBus", 0, "CBusOutputControl1", "97116005030", 409, &HFF, &H97)>
    <InlineData(LorroTix.ProductModels.R8CBus, 10, "tblR8_R16Zones", 1, "ZoneEntryDelayType", 0, 371, 1, 1)>
    <InlineData(LorroTix.ProductModels.R8CBus, 10, "tblR8_R16Zones", 3, "ZoneEntryDelayType", 1, 367, 4, 4)>
    <InlineData(LorroTix.ProductModels.R8CBus, 10, "tblR8_R16Zones", 1, "ZoneEntryDelayType", 2, 369, 1, 1)>
    <InlineData(LorroTix.ProductModels.R16CBus, 10, "tblR8_R16Zones", 9, "ZoneEntryDelayType", 2, 368, 1, 1)>
    Public Sub OptionIsSentAtItsAddressAndReceivedBack(Model As LorroTix.ProductModels, Version As Integer, Table As String, Number As Integer, Column As String, Value As Object, Address As Integer, Mask As Integer, Bits As Integer)
        TestData.UseFreshDatabase()
        Dim customer As clsCustomer = TestData.AddClient("Client", Model, Version)
        Dim product As ILorroTix = LorroTix.getProductClass(Model)
        Dim image() As Byte = Nothing
        SetOption(customer, Table, Number, Column, Value)

        Dim messages As List(Of String) = TestData.CloseDialogs(
            Sub()
                image = CType(product.getProductData(customer, LorroTix.ProductDataTypes.ProgramOptionsData), Byte())
                product.DeleteProductDetails(customer)
                product.AddProductDetails(customer)
                product.UpdateProductData(customer, LorroTix.ProductDataTypes.ProgramOptionsData, image)
            End Sub)

        Assert.Empty(messages)
        Assert.Equal(Bits, image(Address) And Mask)
        Assert.Equal(Value, Convert.ChangeType(ReadOption(customer, Table, Number, Column), Value.GetType()))
    End Sub

    ''' <summary>The main page's factory default puts back one fresh set of the product's rows.</summary>
    <Fact>
    Public Sub FactoryDefaultReplacesTheOptionsWithOneDefaultSet()
        TestData.UseFreshDatabase()
        Dim customer As clsCustomer = TestData.AddClient("Client", LorroTix.ProductModels.R8, 20)
        Dim product As ILorroTix = LorroTix.getProductClass(LorroTix.ProductModels.R8)
        SetOption(customer, "tblR8_R16Main", 0, "AlarmResetTime", 3)
        SetOption(customer, "tblR8_R16Users", 5, "UserCode", "5555")
        product.ResetProductOptionsChanged()

        Dim messages As List(Of String) = TestData.ShowAndDo(product.getProductDetailsDisplay(LorroTix.PagesToShow.FirstPage),
            Sub(screen)
                Dim main As pageR8_R16Main = CType(CType(screen, pageProductDetails2).TreeView1.Nodes.Find("Main", True)(0).Tag, pageR8_R16Main)
                main.btnFactoryDefaultPanelOptions.PerformClick()
            End Sub)

        Assert.Empty(messages)
        Assert.Equal(4, CInt(ReadOption(customer, "tblR8_R16Main", 0, "AlarmResetTime")))
        Assert.Equal("", CStr(ReadOption(customer, "tblR8_R16Users", 5, "UserCode")))
        Assert.Equal(1, TestData.Query("SELECT * FROM tblR8_R16Main WHERE CustomerID = ?", customer.CustomerID).Rows.Count)
        Assert.Equal(16, TestData.Query("SELECT * FROM tblR8_R16Users WHERE CustomerID = ?", customer.CustomerID).Rows.Count)
        Assert.Equal(8, TestData.Query("SELECT * FROM tblR8_R16Zones WHERE CustomerID = ?", customer.CustomerID).Rows.Count)
    End Sub

    ''' <summary>
    ''' A typed output control value is kept when it has 8 or 11 digits and its event code lies
    ''' within the model's zones (1-n, 41-40+n, 71-70+n or 96-99); otherwise the page says so and
    ''' puts back the value the box had when it was entered.
    ''' </summary>
    <Theory>
    <InlineData(LorroTix.ProductModels.R8CBus, "08115005", True)>
    <InlineData(LorroTix.ProductModels.R8CBus, "09115005", False)>
    <InlineData(LorroTix.ProductModels.R8CBus, "49115005", False)>
    <InlineData(LorroTix.ProductModels.R16CBus, "16116005030", True)>
    <InlineData(LorroTix.ProductModels.R16CBus, "1611600503", False)>
    <InlineData(LorroTix.ProductModels.R16CBus, "17115005", False)>
    Public Sub OutputControlValueIsCheckedAgainstTheModelsZones(Model As LorroTix.ProductModels, Typed As String, Accepted As Boolean)
        TestData.UseFreshDatabase()
        Dim customer As clsCustomer = TestData.AddClient("Client", Model, 10)
        SetOption(customer, "tblR8_R16CBus", 0, "CBusOutputControl1", "97115005")
        LorroTix.getProductClass(Model).ResetProductOptionsChanged()
        Dim value As System.Windows.Forms.TextBox = Nothing

        Dim messages As List(Of String) = TestData.ShowAndDo(New pageR8_R16CBus,
            Sub(page)
                value = CType(page, pageR8_R16CBus).txtValue(1)
                Raise(value, "OnEnter", EventArgs.Empty)
                value.Text = Typed
                Raise(value, "OnValidating", New System.ComponentModel.CancelEventArgs)
            End Sub)

        If Accepted Then
            Assert.Empty(messages)
            Assert.Equal(Typed, value.Text)
        Else
            Assert.Equal("Invalid Output Control", Assert.Single(messages))
            Assert.Equal("97115005", value.Text)
        End If
    End Sub

    ''' <summary>
    ''' An event stamped before the panel's 16-bit minute timer rolled over (timer 10, stamp 65530)
    ''' is stored 16 minutes before the moment the timer was read, not in the future.
    ''' </summary>
    <Theory>
    <InlineData(LorroTix.ProductModels.R16, 20)>
    <InlineData(LorroTix.ProductModels.R16CBus, 10)>
    Public Sub EventStampedBeforeTheTimerWrappedLiesInThePast(Model As LorroTix.ProductModels, Version As Integer)
        TestData.UseFreshDatabase()
        Dim customer As clsCustomer = TestData.AddClient("Client", Model, Version)
        Dim product As ILorroTix = LorroTix.getProductClass(Model)
        Dim events(62) As Byte
        Array.Copy(New Byte() {&H41, 255, 250}, 0, events, 3, 3)

        Dim before As Date = Date.Now
        product.UpdateProductData(customer, LorroTix.ProductDataTypes.EventsTime, New Byte() {1, 0, 10})
        Dim after As Date = Date.Now
        product.UpdateProductData(customer, LorroTix.ProductDataTypes.EventsHistoryData, events)

        Dim stored As New Date(CLng(TestData.Query("SELECT EventTime FROM tblR8_R16Events WHERE CustomerID = ? AND EventNumber = 1", customer.CustomerID).Rows(0)(0)))
        Assert.InRange(stored, before.AddMinutes(-16), after.AddMinutes(-16))
    End Sub

    Private Sub SetOption(Customer As clsCustomer, Table As String, Number As Integer, Column As String, Value As Object)
        Assert.Equal(1, TestData.Execute("UPDATE " & Table & " SET " & Column & " = ? WHERE CustomerID = ?" & RowCondition(Table), Value, Customer.CustomerID, Number))
    End Sub

    Private Function ReadOption(Customer As clsCustomer, Table As String, Number As Integer, Column As String) As Object
        Return TestData.Query("SELECT " & Column & " FROM " & Table & " WHERE CustomerID = ?" & RowCondition(Table), Customer.CustomerID, Number).Rows(0)(0)
    End Function

    ''' <summary>Picks the user's or zone's row; a table with one row per client ignores the number.</summary>
    Private Function RowCondition(Table As String) As String
        Select Case Table
            Case "tblR8_R16Users" : Return " AND UserNumber = ?"
            Case "tblR8_R16Zones" : Return " AND ZoneNumber = ?"
            Case Else : Return " AND ? IS NOT NULL"
        End Select
    End Function

    ''' <summary>Raises a control's event the way the framework does, through its On... method.</summary>
    Private Sub Raise(Target As System.Windows.Forms.Control, Method As String, Args As EventArgs)
        GetType(System.Windows.Forms.Control).GetMethod(Method, System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance).Invoke(Target, New Object() {Args})
    End Sub

End Class
