''' <summary>
''' The D8/D16 and D16xCBus product screens as a user works them: each page opened from the
''' product tree, edited, saved by the screen's Close button and shown again when reopened.
''' </summary>
Public Class D8D16PageTests

    ''' <summary>
    ''' A value changed on a page the way a user changes it (focus, edit, move on) is in its table
    ''' after the screen's Close button, and the page shows it when the screen is opened again.
    ''' Zone 1's boxes on the D8/D16 zones page must not lie under the row headings. A stored value
    ''' set Before the page opens and not edited there stays as stored.
    ''' </summary>
    <Theory>
    <InlineData(LorroTix.ProductModels.D16, 80, "AsciiBus", "chkAsciiBusIncludeAlarms", "tblD8_D16", "AsciiBusIncludeAlarms", 0, "True")>
    <InlineData(LorroTix.ProductModels.D8Version5, 50, "Main", "chkAlarmEntryBeeps", "tblD8_D16", "AlarmEntryBeeps", 0, "True", "AlarmSupervisionWiredZoneInputs = 1")>
    <InlineData(LorroTix.ProductModels.D16, 80, "Zones", "chkZone1Lockout", "tblD8_D16Zones", "ZoneLockout", 1, "True")>
    <InlineData(LorroTix.ProductModels.D16, 80, "AutoTimers", "chkAutoTime2Sunday", "tblD8_D16AutoTimers", "AutoTimeSunday", 2, "True")>
    <InlineData(LorroTix.ProductModels.D16, 80, "Users", "txtUserName5", "tblD8_D16Users", "UserName", 5, "Ann")>
    <InlineData(LorroTix.ProductModels.D16, 80, "Users", "chkUser1AutoTime", "tblD8_D16Users", "UserAutoTimeEnable", 1, "True")>
    <InlineData(LorroTix.ProductModels.D8Version4, 40, "Dialler", "txtDiallerAccountNumber1", "tblD8_D16Dialler", "DiallerAccountNumber1", 0, "1234")>
    <InlineData(LorroTix.ProductModels.D16, 80, "Dialler", "txtDiallerAccountNumber1", "tblD8_D16Dialler", "DiallerAccountNumber1", 0, "1234", "DiallerReportingFormat = 0")>
    <InlineData(LorroTix.ProductModels.D16, 100, "Dialler", "chkDiallerTestCallEnabled", "tblD8_D16Dialler", "DiallerTestCallEnabled", 0, "True")>
    <InlineData(LorroTix.ProductModels.D16xCBus, 14, "Zones", "chkZone3Lockout", "tblD8_D16Zones", "ZoneLockout", 3, "True")>
    <InlineData(LorroTix.ProductModels.D16xCBus, 14, "C-Bus", "chkCBusEnable", "tblD16CBus", "CBusEnable", 0, "True")>
    <InlineData(LorroTix.ProductModels.D16Version5, 55, "AccessControl", "chkAccessDoorZone9", "tblD8_D16AccessControl", "AccessDoorZone9", 0, "True")>
    <InlineData(LorroTix.ProductModels.D16X4G, 100, "AccessControl", "chkAccessDoorZone9", "tblD8_D16AccessControl", "AccessDoorZone9", 0, "True", "AccessReaderEnableStrobe = 1")>
    Public Sub PageEditIsSavedOnCloseAndShownAgain(Model As LorroTix.ProductModels, Version As Integer, Node As String, ControlName As String,
                                                   Table As String, Column As String, Number As Integer, Value As String, Optional Before As String = Nothing)
        TestData.UseFreshDatabase()
        Dim customer As clsCustomer = TestData.AddClient("Client", Model, Version)
        If Before IsNot Nothing Then TestData.Execute("UPDATE " & Table & " SET " & Before & " WHERE CustomerID = ?", customer.CustomerID)
        Dim product As ILorroTix = LorroTix.getProductClass(Model)
        product.ResetProductOptionsChanged()
        Dim shown As String = Nothing

        Dim messages As List(Of String) = OnPage(product, Node,
            Sub(page)
                Dim edited As System.Windows.Forms.Control = page.Controls.Find(ControlName, True)(0)
                Assert.Same(edited, edited.Parent.GetChildAtPoint(New Drawing.Point(edited.Left + edited.Width \ 2, edited.Top + edited.Height \ 2)))
                edited.Focus()
                If TypeOf edited Is System.Windows.Forms.CheckBox Then CType(edited, System.Windows.Forms.CheckBox).Checked = CBool(Value) Else edited.Text = Value
                page.SelectNextControl(edited, True, True, True, True)
            End Sub)
        messages.AddRange(OnPage(product, Node,
            Sub(page)
                Dim edited As System.Windows.Forms.Control = page.Controls.Find(ControlName, True)(0)
                shown = If(TypeOf edited Is System.Windows.Forms.CheckBox, CType(edited, System.Windows.Forms.CheckBox).Checked.ToString(), edited.Text)
            End Sub))

        Assert.Empty(messages)
        Dim row As String = If(Table = "tblD8_D16Zones", " AND ZoneNumber = ?", If(Table = "tblD8_D16AutoTimers", " AND AutoTimeNumber = ?", If(Table = "tblD8_D16Users", " AND UserNumber = ?", " AND ? IS NOT NULL")))
        Dim stored As Object = TestData.Query("SELECT " & Column & " FROM " & Table & " WHERE CustomerID = ?" & row, customer.CustomerID, Number).Rows(0)(0)
        Assert.Equal(Value, If(TypeOf stored Is String, CStr(stored), CBool(stored).ToString()))
        Assert.Equal(Value, shown)
        If Before IsNot Nothing Then Assert.Equal(1, TestData.Query("SELECT * FROM " & Table & " WHERE CustomerID = ? AND " & Before, customer.CustomerID).Rows.Count)
    End Sub

    ''' <summary>
    ''' A number past the Integer range typed in a numeric box is refused with one message, and the
    ''' stored value stays.
    ''' </summary>
    <Fact>
    Public Sub NumberPastTheIntegerRangeIsRefusedAndTheStoredValueStays()
        TestData.UseFreshDatabase()
        Dim customer As clsCustomer = TestData.AddClient("Client", LorroTix.ProductModels.D16, 80)
        Dim product As ILorroTix = LorroTix.getProductClass(LorroTix.ProductModels.D16)
        product.ResetProductOptionsChanged()
        Dim stored As Object = TestData.Query("SELECT AlarmResetTime FROM tblD8_D16 WHERE CustomerID = ?", customer.CustomerID).Rows(0)(0)

        Dim messages As List(Of String) = OnPage(product, "Main",
            Sub(page)
                Dim edited As System.Windows.Forms.Control = page.Controls.Find("txtAlarmResetTime", True)(0)
                edited.Focus()
                edited.Text = "99999999999"
                page.SelectNextControl(edited, True, True, True, True)
            End Sub)

        Assert.Single(messages)
        Assert.Equal(stored, TestData.Query("SELECT AlarmResetTime FROM tblD8_D16 WHERE CustomerID = ?", customer.CustomerID).Rows(0)(0))
    End Sub

    ''' <summary>
    ''' Every page of the tree opens without an error, even with every option marked as changed (as
    ''' after a receive that changed them all), and none of its input controls lies under another.
    ''' </summary>
    <Theory>
    <InlineData(LorroTix.ProductModels.D8Version4, 40)>
    <InlineData(LorroTix.ProductModels.D8Version5, 50)>
    <InlineData(LorroTix.ProductModels.D16Version5, 55)>
    <InlineData(LorroTix.ProductModels.D8X3G, 60)>
    <InlineData(LorroTix.ProductModels.D16, 80)>
    <InlineData(LorroTix.ProductModels.D16X4G, 100)>
    <InlineData(LorroTix.ProductModels.D16xCBus, 1)>
    <InlineData(LorroTix.ProductModels.D16xCBus, 14)>
    Public Sub EveryPageOpensWithItsInputsUncovered(Model As LorroTix.ProductModels, Version As Integer)
        TestData.UseFreshDatabase()
        TestData.AddClient("Client", Model, Version)
        Dim product As ILorroTix = LorroTix.getProductClass(Model)
        product.ResetProductOptionsChanged()
        Dim changed() As Boolean = CheckData.OptionsChanged
        For i As Integer = 0 To changed.Length - 1
            changed(i) = True
        Next
        Dim covered As New List(Of String)
        Dim screen As pageProductDetails2 = CType(product.getProductDetailsDisplay(LorroTix.PagesToShow.FirstPage), pageProductDetails2)

        Dim messages As List(Of String) = TestData.ShowAndDo(screen,
            Sub()
                Dim nodes As New List(Of System.Windows.Forms.TreeNode)
                For Each group As System.Windows.Forms.TreeNode In screen.TreeView1.Nodes
                    nodes.Add(group)
                    For Each node As System.Windows.Forms.TreeNode In group.Nodes
                        nodes.Add(node)
                    Next
                Next
                For Each node As System.Windows.Forms.TreeNode In nodes
                    If node.Tag Is Nothing Then Continue For
                    screen.TreeView1.SelectedNode = node
                    System.Windows.Forms.Application.DoEvents()
                    FindCovered(CType(node.Tag, System.Windows.Forms.Control), node.Name, covered)
                Next
                product.CloseProductForms()
            End Sub)

        Assert.Empty(messages)
        Assert.Empty(covered)
    End Sub

    ''' <summary>
    ''' The main page's factory default button and the product screen's Default button (shown when
    ''' ShowDefaultButton is set) both put the options back and show the default on the page.
    ''' </summary>
    <Theory>
    <InlineData(LorroTix.ProductModels.D16, 80, False)>
    <InlineData(LorroTix.ProductModels.D16xCBus, 14, True)>
    Public Sub FactoryDefaultResetsTheOptionsOnScreen(Model As LorroTix.ProductModels, Version As Integer, ScreenButton As Boolean)
        TestData.UseFreshDatabase()
        Dim customer As clsCustomer = TestData.AddClient("Client", Model, Version)
        Dim product As ILorroTix = LorroTix.getProductClass(Model)
        product.ResetProductOptionsChanged()
        TestData.Execute("UPDATE tblD8_D16 SET AlarmResetTime = ? WHERE CustomerID = ?", 9, customer.CustomerID)
        Dim shown As String = Nothing

        Dim messages As List(Of String) = OnPage(product, "Main",
            Sub(page)
                If ScreenButton Then
                    Dim screen As pageProductDetails2 = CType(page.Parent.Parent.Parent, pageProductDetails2)
                    screen.ShowDefaultButton = True
                    screen.btnDefault.PerformClick()
                Else
                    CType(page.Controls.Find("btnFactoryDefaults", True)(0), System.Windows.Forms.Button).PerformClick()
                End If
                shown = page.Controls.Find("txtAlarmResetTime", True)(0).Text
            End Sub)

        Dim stored As Object = TestData.Query("SELECT AlarmResetTime FROM tblD8_D16 WHERE CustomerID = ?", customer.CustomerID).Rows(0)(0)
        Assert.Empty(messages)
        Assert.NotEqual(9L, CLng(stored))
        Assert.Equal(stored.ToString(), shown)
    End Sub

    ''' <summary>
    ''' Set to current time then Update panel time asks for a transfer; the pages are saved first
    ''' (as the main window does) and the time goes out as minute, hour, day, month, year after
    ''' 2000 and day of the week (Sunday 1) at the version's clock address.
    ''' </summary>
    <Theory>
    <InlineData(LorroTix.ProductModels.D16, 80, 542)>
    <InlineData(LorroTix.ProductModels.D16xCBus, 14, 570)>
    Public Sub RealTimeClockSendsThePCTime(Model As LorroTix.ProductModels, Version As Integer, Address As Integer)
        TestData.UseFreshDatabase()
        Dim customer As clsCustomer = TestData.AddClient("Client", Model, Version)
        Dim product As ILorroTix = LorroTix.getProductClass(Model)
        product.ResetProductOptionsChanged()
        Dim requested As New List(Of clsCustomer.TalleLixFunctions)
        Dim sent() As Byte = Nothing
        AddHandler product.RequestUpDownload,
            Sub(operation)
                requested.Add(operation)
                product.UpdateDatabaseFromPages()
                sent = CType(product.getProductData(customer, LorroTix.ProductDataTypes.ProductTime), Byte())
            End Sub
        Dim before As Date = Date.Now

        Dim messages As List(Of String) = OnPage(product, "RealTimeClock",
            Sub(page)
                CType(page.Controls.Find("btnSetToCurrentTime", True)(0), System.Windows.Forms.Button).PerformClick()
                CType(page.Controls.Find("btnUpdatePanelTime", True)(0), System.Windows.Forms.Button).PerformClick()
            End Sub)

        Assert.Empty(messages)
        Assert.Equal("SendTimeToProduct", String.Join(",", requested))
        Dim time As New Date(sent(Address + 4) + 2000, sent(Address + 3), sent(Address + 2), sent(Address + 1), sent(Address), 0)
        Assert.InRange(time, New Date(before.Year, before.Month, before.Day, before.Hour, before.Minute, 0), Date.Now)
        Assert.Equal(CInt(time.DayOfWeek) + 1, CInt(sent(Address + 5)))
    End Sub

    ''' <summary>
    ''' Keys pressed on the remote-control page go out as one keypad string (a second ARM makes
    ''' ARM AREA1); the panel status received shows area 1 armed and zone 3 in alarm.
    ''' </summary>
    <Fact>
    Public Sub RemoteControlSendsTheKeysAndShowsThePanelStatus()
        TestData.UseFreshDatabase()
        Dim customer As clsCustomer = TestData.AddClient("Client", LorroTix.ProductModels.D16, 80)
        Dim product As ILorroTix = LorroTix.getProductClass(customer.ProductModel)
        product.ResetProductOptionsChanged()
        Dim status(549) As Byte
        status(512 + 5 * 2 + 1) = 4
        status(512 + 13 * 2 + 1) = 1
        Dim requested As New List(Of clsCustomer.TalleLixFunctions)
        Dim sent() As Byte = Nothing
        AddHandler product.RequestUpDownload,
            Sub(operation)
                requested.Add(operation)
                If operation = clsCustomer.TalleLixFunctions.SendKeypadStringToProduct Then
                    sent = CType(product.getProductData(customer, LorroTix.ProductDataTypes.KeypadCommand), Byte())
                Else
                    product.UpdateProductData(customer, LorroTix.ProductDataTypes.ProductStatus, status)
                End If
            End Sub
        Dim keys As String = Nothing
        Dim area1Armed, zone3InAlarm, zone4InAlarm As Boolean

        Dim messages As List(Of String) = OnPage(product, "RemoteControl",
            Sub(page)
                For Each key As String In {"btn1", "btn2", "btn3", "btn4", "btnArm", "btnArm", "btnEnter"}
                    CType(page.Controls.Find(key, True)(0), System.Windows.Forms.Button).PerformClick()
                Next
                keys = page.Controls.Find("txtKeypadString", True)(0).Text
                CType(page.Controls.Find("btnSendCommand", True)(0), System.Windows.Forms.Button).PerformClick()
                CType(page.Controls.Find("btnLoadStatus", True)(0), System.Windows.Forms.Button).PerformClick()
            End Sub)
        messages.AddRange(OnPage(product, "RemoteControl",
            Sub(page)
                area1Armed = page.Controls.Find("lblArmingArea1Armed", True)(0).ForeColor = Drawing.Color.Red
                zone3InAlarm = page.Controls.Find("lblZoneInAlarmZone3", True)(0).Enabled
                zone4InAlarm = page.Controls.Find("lblZoneInAlarmZone4", True)(0).Enabled
            End Sub))

        Assert.Empty(messages)
        Assert.Equal("1234ARM AREA1 E", keys)
        Assert.Equal("SendKeypadStringToProduct,ReceiveStatusFromProduct", String.Join(",", requested))
        Assert.Equal(New Byte() {1, 2, 3, 4, 17, 28}, sent)
        Assert.Equal({True, True, False}, {area1Armed, zone3InAlarm, zone4InAlarm})
    End Sub

    ''' <summary>
    ''' Received events show newest first on the events page with their time (the year as
    ''' received) and their wording; a changed option received from the panel is shown red.
    ''' </summary>
    <Theory>
    <InlineData(LorroTix.ProductModels.D16, 80, "Main", 215)>
    <InlineData(LorroTix.ProductModels.D16xCBus, 14, "Options2", 213)>
    Public Sub ReceivedEventsAndOptionsAreShown(Model As LorroTix.ProductModels, Version As Integer, OptionsPage As String, SupervisoryTimeAddress As Integer)
        TestData.UseFreshDatabase()
        Dim customer As clsCustomer = TestData.AddClient("Client", Model, Version)
        Dim product As ILorroTix = LorroTix.getProductClass(Model)
        product.ResetProductOptionsChanged()
        Dim events(480) As Byte
        events(480) = 1
        ' Event 3 (auto exclude), zone ID 5, active (status 2), 14:30 on 15 July 2024.
        Array.Copy(New Byte() {3, 5, &H80 Or 30, 14, 15 * 4 + (7 >> 2), ((7 And 3) << 6) Or 24}, 0, events, 6, 6)
        Dim image() As Byte = Nothing
        Dim eventTime, eventText, supervisoryTime As String
        Dim supervisoryRed As Boolean

        Dim messages As List(Of String) = TestData.CloseDialogs(
            Sub()
                image = CType(product.getProductData(customer, LorroTix.ProductDataTypes.ProgramOptionsData), Byte())
                image(SupervisoryTimeAddress) = 45
                product.UpdateProductData(customer, LorroTix.ProductDataTypes.ProgramOptionsData, image)
                product.UpdateProductData(customer, LorroTix.ProductDataTypes.EventsTime, New Byte() {0, 15, 15, 7, 24})
                product.UpdateProductData(customer, LorroTix.ProductDataTypes.EventsHistoryData, events)
            End Sub)
        messages.AddRange(OnPage(product, "Events",
            Sub(page)
                eventTime = page.Controls.Find("lblEventTime1", True)(0).Text
                eventText = page.Controls.Find("lblEventText1", True)(0).Text
            End Sub))
        messages.AddRange(OnPage(product, OptionsPage,
            Sub(page)
                supervisoryTime = page.Controls.Find("txtAlarmSupervisoryTime", True)(0).Text
                supervisoryRed = page.Controls.Find("lblAlarmSupervisoryTime", True)(0).ForeColor = Drawing.Color.Red
            End Sub))

        Assert.Empty(messages)
        Assert.Equal(New Date(2024, 7, 15, 14, 30, 0).ToString("f"), eventTime)
        Assert.Equal(mdlMain.LocRM.GetString("Event_AutoExclude:Zone") & " 6.", eventText)
        Assert.Equal("45", supervisoryTime)
        Assert.True(supervisoryRed)
    End Sub

    ''' <summary>
    ''' Opens the product screen as the client page does, shows the page of the tree node, runs the
    ''' action on it, then presses the screen's Close button and closes the pages as the main window
    ''' does; returns the dialogs and errors met.
    ''' </summary>
    Private Shared Function OnPage(Product As ILorroTix, Node As String, Action As Action(Of System.Windows.Forms.Control)) As List(Of String)
        Dim screen As pageProductDetails2 = CType(Product.getProductDetailsDisplay(LorroTix.PagesToShow.FirstPage), pageProductDetails2)
        Return TestData.ShowAndDo(screen,
            Sub()
                screen.SelectedPage = Node
                System.Windows.Forms.Application.DoEvents()
                Action(CType(screen.TreeView1.SelectedNode.Tag, System.Windows.Forms.Control))
                System.Windows.Forms.Application.DoEvents()
                screen.btnCloseProductForms.PerformClick()
                Product.CloseProductForms()
            End Sub)
    End Function

    ''' <summary>Names each visible input control that another control hides at its centre.</summary>
    Private Shared Sub FindCovered(Parent As System.Windows.Forms.Control, Path As String, Covered As List(Of String))
        For Each child As System.Windows.Forms.Control In Parent.Controls
            If Not child.Visible Then Continue For
            If TypeOf child Is System.Windows.Forms.ButtonBase OrElse TypeOf child Is System.Windows.Forms.TextBoxBase OrElse TypeOf child Is System.Windows.Forms.ListControl Then
                Dim centre As New Drawing.Point(child.Left + child.Width \ 2, child.Top + child.Height \ 2)
                If Parent.GetChildAtPoint(centre) IsNot child Then Covered.Add(Path & "/" & child.Name)
            Else
                FindCovered(child, Path & "/" & child.Name, Covered)
            End If
        Next
    End Sub

End Class
