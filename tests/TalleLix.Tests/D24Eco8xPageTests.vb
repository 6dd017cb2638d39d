''' <summary>
''' D24 and Eco8x pages as the product screen shows them: an edit is saved by the Close button and
''' shown again when the screen is reopened, a received change is marked red, each default button
''' resets its options, the Eco8x clock sends the PC's time and its events page lists what was
''' received.
''' </summary>
Public Class D24Eco8xPageTests

    <Theory>
    <InlineData(LorroTix.ProductModels.D24, "Main", "txtMainEntryDelay", "25", "SELECT MainEntryDelay FROM tblD24", "25")>
    <InlineData(LorroTix.ProductModels.D24, "Zones", "chkZone3Lockout", "", "SELECT ZoneLockout FROM tblD24Zones WHERE ZoneNumber = 3", "True")>
    <InlineData(LorroTix.ProductModels.D24, "Users", "txtUserName2", "Ann", "SELECT UserName FROM tblD24Users WHERE UserNumber = 2", "Ann")>
    <InlineData(LorroTix.ProductModels.D24, "Radio", "chkRadioDeviceSupervision2", "", "SELECT RadioDeviceSupervision2 FROM tblD24Radio", "True")>
    <InlineData(LorroTix.ProductModels.D24, "OutputGroups", "chkFire1", "", "SELECT Output1 FROM tblD24Outputs", "32768")>
    <InlineData(LorroTix.ProductModels.D24, "Dialler", "txtDiallerPhone1", "5551234", "SELECT DiallerPhone1 FROM tblD24Dialler", "5551234")>
    <InlineData(LorroTix.ProductModels.D24, "ContactIDMapping", "cboZone1", "131", "SELECT Zone1Number FROM tblD24ContactIDMapping", "131")>
    <InlineData(LorroTix.ProductModels.D24, "ContactIDMapping", "cboSystemKeyswitch", "402", "SELECT SystemKeyswitchNumber FROM tblD24ContactIDMapping", "402")>
    <InlineData(LorroTix.ProductModels.Eco8x, "Main", "chkAlarmChime", "", "SELECT AlarmChime FROM tblEco8", "True")>
    <InlineData(LorroTix.ProductModels.Eco8x, "Options2", "chkAlarmQuietChirps", "", "SELECT AlarmQuietChirps FROM tblEco8", "True")>
    <InlineData(LorroTix.ProductModels.Eco8x, "Zones", "chkZone3OperateDay", "", "SELECT ZoneOperateDay FROM tblEco8Zones WHERE ZoneNumber = 3", "True")>
    <InlineData(LorroTix.ProductModels.Eco8x, "Users", "txtMasterCode", "4567", "SELECT UserCode FROM tblEco8Users WHERE UserNumber = 99", "4567")>
    <InlineData(LorroTix.ProductModels.Eco8x, "Dialler", "txtDiallerPrimaryPhoneNo", "5551234", "SELECT DiallerPrimaryPhoneNo FROM tblEco8Dialler", "5551234")>
    Public Sub PageSavesAnEditOnCloseAndShowsItWhenReopened(Model As LorroTix.ProductModels, Page As String, Name As String, Value As String, Sql As String, Expected As String)
        TestData.UseFreshDatabase()
        TestData.AddClient("Client", Model, 15)
        Dim product As ILorroTix = LorroTix.getProductClass(Model)
        product.ResetProductOptionsChanged()
        Dim shown As String = Nothing

        Assert.Empty(ShowPage(product, Page,
            Sub(screen, view)
                shown = UserSets(view.Controls.Find(Name, True)(0), Value)
                CType(screen, pageProductDetails2).btnCloseProductForms.PerformClick()
            End Sub))
        product.CloseProductForms()

        Assert.Equal(Expected, CStr(TestData.Query(Sql).Rows(0)(0)))
        Assert.Empty(ShowPage(product, Page, Sub(screen, view) Assert.Equal(shown, Shows(view.Controls.Find(Name, True)(0)))))
    End Sub

    ''' <summary>A receive that changes an option marks it, and only it, on the page.</summary>
    <Theory>
    <InlineData(LorroTix.ProductModels.D24, "UPDATE tblD24 SET LockoutTamperExternal = 1", "chkLockoutTamperExternal", "chkExcludeTamperExternal")>
    <InlineData(LorroTix.ProductModels.Eco8x, "UPDATE tblEco8 SET AlarmChime = 1", "chkAlarmChime", "chkAlarmDoubleKeyPanic")>
    Public Sub ReceivedChangeIsMarkedRedOnTheMainPage(Model As LorroTix.ProductModels, Change As String, Marked As String, Unmarked As String)
        TestData.UseFreshDatabase()
        Dim panel As clsCustomer = TestData.AddClient("Panel", Model, 15)
        TestData.Execute(Change)
        Dim product As ILorroTix = LorroTix.getProductClass(Model)
        Dim memory() As Byte = CType(product.getProductData(panel, LorroTix.ProductDataTypes.ProgramOptionsData), Byte())
        Dim client As clsCustomer = TestData.AddClient("Client", Model, 15)

        product.UpdateProductData(client, LorroTix.ProductDataTypes.ProgramOptionsData, memory)

        Assert.Empty(ShowPage(product, "Main",
            Sub(screen, view)
                Assert.True(IsRed(view.Controls.Find(Marked, True)(0)), Marked)
                Assert.False(IsRed(view.Controls.Find(Unmarked, True)(0)), Unmarked)
            End Sub))
    End Sub

    ''' <summary>Each default button (on a page or on the product screen) resets what its routine resets, and the page shows it.</summary>
    <Theory>
    <InlineData(LorroTix.ProductModels.D24, "Main", "btnDefaultPanelOptions", "UPDATE tblD24 SET MainEntryDelay = 30", "SELECT MainEntryDelay FROM tblD24", "20", "txtMainEntryDelay")>
    <InlineData(LorroTix.ProductModels.D24, "Dialler", "btnDiallerDefault", "UPDATE tblD24Dialler SET DiallerPhone1 = '5551234'", "SELECT DiallerPhone1 FROM tblD24Dialler", "", "txtDiallerPhone1")>
    <InlineData(LorroTix.ProductModels.D24, "Users", "btnDefaultUserCodes", "UPDATE tblD24Users SET UserName = 'Ann', UserCode = '4321' WHERE UserNumber = 2", "SELECT UserName || UserCode FROM tblD24Users WHERE UserNumber = 2", "", "txtUserName2")>
    <InlineData(LorroTix.ProductModels.D24, "Zones", "btnDefault", "UPDATE tblD24Zones SET ZoneLockout = 1 WHERE ZoneNumber = 3", "SELECT ZoneLockout FROM tblD24Zones WHERE ZoneNumber = 3", "False", "chkZone3Lockout")>
    <InlineData(LorroTix.ProductModels.Eco8x, "Main", "btnFactoryDefaults", "UPDATE tblEco8 SET AlarmChime = 1", "SELECT AlarmChime FROM tblEco8", "False", "chkAlarmChime")>
    <InlineData(LorroTix.ProductModels.Eco8x, "Zones", "btnDefault", "UPDATE tblEco8Zones SET ZoneOperateDay = 1 WHERE ZoneNumber = 3", "SELECT ZoneOperateDay FROM tblEco8Zones WHERE ZoneNumber = 3", "False", "chkZone3OperateDay")>
    Public Sub DefaultButtonResetsItsOptionsAndThePageShowsThem(Model As LorroTix.ProductModels, Page As String, Button As String, Change As String, Sql As String, Expected As String, Name As String)
        TestData.UseFreshDatabase()
        TestData.AddClient("Client", Model, 15)
        TestData.Execute(Change)
        Dim product As ILorroTix = LorroTix.getProductClass(Model)
        product.ResetProductOptionsChanged()

        Assert.Empty(ShowPage(product, Page,
            Sub(screen, view)
                ' The product screen's Default button is hidden unless the product asks for it.
                CType(screen, pageProductDetails2).ShowDefaultButton = True
                CType(screen.Controls.Find(Button, True)(0), Windows.Forms.Button).PerformClick()
                Assert.Equal(Expected, CStr(TestData.Query(Sql).Rows(0)(0)))
                Assert.Equal(Expected, Shows(view.Controls.Find(Name, True)(0)))
            End Sub))
    End Sub

    <Fact>
    Public Sub Eco8xClockSendsThePCsTime()
        TestData.UseFreshDatabase()
        Dim client As clsCustomer = TestData.AddClient("Client", LorroTix.ProductModels.Eco8x, 15)
        Dim product As ILorroTix = LorroTix.getProductClass(LorroTix.ProductModels.Eco8x)
        product.ResetProductOptionsChanged()
        Dim sent() As Byte = Nothing
        ' What the main window does when a product asks for a transfer: save the pages, then send.
        Dim send As ILorroTix.RequestUpDownloadEventHandler =
            Sub(transfer)
                product.UpdateDatabaseFromPages()
                sent = CType(product.getProductData(client, LorroTix.ProductDataTypes.ProductTime), Byte())
            End Sub
        AddHandler product.RequestUpDownload, send
        Dim now As Date = Date.Now

        Assert.Empty(ShowPage(product, "RealTimeClock",
            Sub(screen, view)
                CType(view.Controls.Find("btnSetToCurrentTime", True)(0), Windows.Forms.Button).PerformClick()
                CType(view.Controls.Find("btnUpdatePanelTime", True)(0), Windows.Forms.Button).PerformClick()
            End Sub))
        RemoveHandler product.RequestUpDownload, send

        Dim clock As New Date(sent(248) + 2000, sent(247), sent(246), sent(245), sent(244), 0)
        Assert.InRange(clock, now.AddMinutes(-1), now.AddMinutes(1))
    End Sub

    <Fact>
    Public Sub Eco8xEventsPageListsReceivedEvents()
        TestData.UseFreshDatabase()
        Dim client As clsCustomer = TestData.AddClient("Client", LorroTix.ProductModels.Eco8x, 15)
        Dim product As ILorroTix = LorroTix.getProductClass(LorroTix.ProductModels.Eco8x)
        product.ResetProductOptionsChanged()
        ' Newest record at index 0: alarm on zone 3 at 14:30 on 15 July 2024.
        Dim events(480) As Byte
        events(0) = 1 : events(1) = 2 : events(2) = 30 : events(3) = 14 : events(4) = 15 * 4 + 1 : events(5) = 3 * 64 + 24

        product.UpdateProductData(client, LorroTix.ProductDataTypes.EventsTime, New Byte() {0, 15, 20, 7, 24})
        product.UpdateProductData(client, LorroTix.ProductDataTypes.EventsHistoryData, events)

        Assert.Empty(ShowPage(product, "Events",
            Sub(screen, view)
                Assert.StartsWith("Alarm: Zone 3", view.Controls.Find("lblEventText1", True)(0).Text)
                Assert.Equal(New Date(2024, 7, 15, 14, 30, 0).ToString("f"), view.Controls.Find("lblEventTime1", True)(0).Text)
            End Sub))
    End Sub

    ''' <summary>Opens the client's product screen on a page and runs the action on the screen and page; returns the dialogs it opened.</summary>
    Private Function ShowPage(Product As ILorroTix, Page As String, Action As Action(Of Windows.Forms.Control, Windows.Forms.Control)) As List(Of String)
        Dim screen As pageProductDetails2 = CType(Product.getProductDetailsDisplay(LorroTix.PagesToShow.FirstPage), pageProductDetails2)
        Return TestData.ShowAndDo(screen,
            Sub()
                screen.SelectedPage = Page
                Action(screen, CType(screen.TreeView1.SelectedNode.Tag, Windows.Forms.Control))
            End Sub)
    End Function

    ''' <summary>Does what a user's click, pick from a list or typing does to the control; returns what it then shows.</summary>
    Private Function UserSets(Control As Windows.Forms.Control, Value As String) As String
        Control.Focus()
        If TypeOf Control Is Windows.Forms.CheckBox Then
            Raise(Control, "OnClick")
        ElseIf TypeOf Control Is Windows.Forms.ComboBox Then
            Dim list As Windows.Forms.ComboBox = CType(Control, Windows.Forms.ComboBox)
            list.SelectedIndex = list.FindString(Value)
            Raise(Control, "OnSelectionChangeCommitted")
        Else
            Control.Text = Value
        End If
        Return Shows(Control)
    End Function

    Private Sub Raise(Control As Windows.Forms.Control, Handler As String)
        Control.GetType().GetMethod(Handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Control, {EventArgs.Empty})
    End Sub

    Private Function Shows(Control As Windows.Forms.Control) As String
        Return If(TypeOf Control Is Windows.Forms.CheckBox, CType(Control, Windows.Forms.CheckBox).Checked.ToString, Control.Text)
    End Function

    Private Function IsRed(Control As Windows.Forms.Control) As Boolean
        Return Control.ForeColor = Drawing.Color.Red OrElse Control.BackColor = Drawing.Color.Red
    End Function

End Class
