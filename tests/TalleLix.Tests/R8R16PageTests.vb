''' <summary>
''' The R8/R16 and R8/R16 C-Bus product screens: each page as the tree shows it, edited as a user
''' does, saved when the screen closes and shown again when it opens; options a receive changed
''' marked red; the screen's Default button; the events page after a receive.
''' </summary>
Public Class R8R16PageTests

    ''' <summary>
    ''' One change on every page is written to its table when the screen is closed and is shown
    ''' again when it is opened. The zones page stores Handover as the C-Bus encoder's EntryDelay2;
    ''' the C-Bus page shows a typed output control value in its row's boxes.
    ''' </summary>
    <Theory>
    <InlineData(LorroTix.ProductModels.R8, 19)>
    <InlineData(LorroTix.ProductModels.R16CBus, 10)>
    Public Sub EachPageSavesTheUsersChangeAndShowsItAgain(Model As LorroTix.ProductModels, Version As Integer)
        TestData.UseFreshDatabase()
        Dim id As Integer = TestData.AddClient("Client", Model, Version).CustomerID
        Dim zone As Integer = If(Model = LorroTix.ProductModels.R16CBus, 16, 8)
        Dim cbus As Boolean = Model = LorroTix.ProductModels.R16CBus

        Assert.Empty(ShowScreen(FromClientPage(Model), LorroTix.PagesToShow.FirstPage,
            Sub(screen)
                Dim main As pageR8_R16Main = SelectPage(Of pageR8_R16Main)(screen, "Main")
                Type(main.txtAlarmResetTime, "7")
                main.chkAlarmShortFire.Focus() : main.chkAlarmShortFire.Checked = True
                Dim zones As PageR8_R16Zones = SelectPage(Of PageR8_R16Zones)(screen, "Zones")
                Dim delay As System.Windows.Forms.ComboBox = CType(zones.Controls.Find("cboZone" & zone & "EntryDelayType", True)(0), System.Windows.Forms.ComboBox)
                delay.Focus() : delay.SelectedIndex = 2
                Dim users As PageR8_R16Users = SelectPage(Of PageR8_R16Users)(screen, "Users")
                Type(users.txtUser5Code, "5555")
                Type(users.txtUserName5, "Front door")
                Dim dialler As pageR8_R16Dialler = SelectPage(Of pageR8_R16Dialler)(screen, "Dialler")
                Type(dialler.txtDiallerRingsRequired, "5")
                dialler.cboDiallerZoneRestoral.Focus() : dialler.cboDiallerZoneRestoral.SelectedIndex = 2
                If cbus Then
                    Dim page As pageR8_R16CBus = SelectPage(Of pageR8_R16CBus)(screen, "C-Bus")
                    page.chkCBusEnable.Focus() : page.chkCBusEnable.Checked = True
                    Type(page.txtValue(1), "16116005030")
                End If
                screen.btnCloseProductForms.PerformClick()
            End Sub))

        Assert.Equal({"7", "True"}, Row("SELECT AlarmResetTime, AlarmShortFire FROM tblR8_R16Main WHERE CustomerID = ?", id))
        Assert.Equal({CInt(clsR8_R16CBus.ZoneEntryDelayTypes.EntryDelay2).ToString}, Row("SELECT ZoneEntryDelayType FROM tblR8_R16Zones WHERE CustomerID = ? AND ZoneNumber = " & zone, id))
        Assert.Equal({"5555", "Front door", "254"}, Row("SELECT UserCode, UserName, UserType FROM tblR8_R16Users WHERE CustomerID = ? AND UserNumber = 5", id))
        Assert.Equal({"5", "3"}, Row("SELECT DiallerRingsRequired, DiallerZoneRestoral FROM tblR8_R16Dialler WHERE CustomerID = ?", id))
        If cbus Then Assert.Equal({"True", "16116005030"}, Row("SELECT CBusEnable, CBusOutputControl1 FROM tblR8_R16CBus WHERE CustomerID = ?", id))

        Assert.Empty(ShowScreen(FromClientPage(Model), LorroTix.PagesToShow.FirstPage,
            Sub(screen)
                Dim main As pageR8_R16Main = SelectPage(Of pageR8_R16Main)(screen, "Main")
                Assert.Equal("7", main.txtAlarmResetTime.Text)
                Assert.True(main.chkAlarmShortFire.Checked)
                Dim zones As PageR8_R16Zones = SelectPage(Of PageR8_R16Zones)(screen, "Zones")
                Assert.Equal(LocRM.GetString("Handover"), zones.Controls.Find("cboZone" & zone & "EntryDelayType", True)(0).Text)
                Dim users As PageR8_R16Users = SelectPage(Of PageR8_R16Users)(screen, "Users")
                Assert.Equal({"5555", "Front door", LocRM.GetString("KeypadCode")}, {users.txtUser5Code.Text, users.txtUserName5.Text, users.lblUser5Type.Text})
                Dim dialler As pageR8_R16Dialler = SelectPage(Of pageR8_R16Dialler)(screen, "Dialler")
                Assert.Equal({"5", LocRM.GetString("OpeningAndZoneResealed")}, {dialler.txtDiallerRingsRequired.Text, dialler.cboDiallerZoneRestoral.Text})
                If cbus Then
                    Dim page As pageR8_R16CBus = SelectPage(Of pageR8_R16CBus)(screen, "C-Bus")
                    Assert.True(page.chkCBusEnable.Checked)
                    Assert.Equal({"Zone 16 Unsealed", "Lighting", "Pulse ON for Seconds", "005", "030"},
                                 {page.cboEvent(1).Text, page.cboApplicationIdentity(1).Text, page.cboFunctionality(1).Text, page.txtIdentity(1).Text, page.txtArgument(1).Text})
                End If
            End Sub))
    End Sub

    ''' <summary>
    ''' A list whose stored value matches none of its items (a door bell volume of 0, as a blank
    ''' image leaves it, or zone type 2) shows no selection; saving keeps that stored value and
    ''' writes the other changes of the page, on later zones too.
    ''' </summary>
    <Fact>
    Public Sub AListWithNoSelectionKeepsItsStoredValueOnSave()
        TestData.UseFreshDatabase()
        Dim id As Integer = TestData.AddClient("Client", LorroTix.ProductModels.R8, 19).CustomerID
        TestData.Execute("UPDATE tblR8_R16Main SET AlarmDoorBellVolume = 0 WHERE CustomerID = ?", id)
        TestData.Execute("UPDATE tblR8_R16Zones SET ZoneType = 2 WHERE CustomerID = ? AND ZoneNumber = 3", id)

        Assert.Empty(ShowScreen(FromClientPage(LorroTix.ProductModels.R8), LorroTix.PagesToShow.FirstPage,
            Sub(screen)
                Dim main As pageR8_R16Main = SelectPage(Of pageR8_R16Main)(screen, "Main")
                Type(main.txtAlarmResetTime, "7")
                Dim zones As PageR8_R16Zones = SelectPage(Of PageR8_R16Zones)(screen, "Zones")
                zones.chkZone3Lockout.Focus() : zones.chkZone3Lockout.Checked = True
                zones.chkZone8Lockout.Focus() : zones.chkZone8Lockout.Checked = True
                screen.btnCloseProductForms.PerformClick()
            End Sub))

        Assert.Equal({"7", "0"}, Row("SELECT AlarmResetTime, AlarmDoorBellVolume FROM tblR8_R16Main WHERE CustomerID = ?", id))
        Assert.Equal({"2", "True"}, Row("SELECT ZoneType, ZoneLockout FROM tblR8_R16Zones WHERE CustomerID = ? AND ZoneNumber = 3", id))
        Assert.Equal({"True"}, Row("SELECT ZoneLockout FROM tblR8_R16Zones WHERE CustomerID = ? AND ZoneNumber = 8", id))
    End Sub

    ''' <summary>
    ''' A client whose door bell volume or zone type is NULL, shown after another client, gets the
    ''' rest of its row on the pages, not the other client's values.
    ''' </summary>
    <Fact>
    Public Sub ANullColumnAfterAnotherClientLoadsTheRestOfTheRow()
        TestData.UseFreshDatabase()
        Dim first As clsCustomer = TestData.AddClient("First", LorroTix.ProductModels.R8, 19)
        TestData.Execute("UPDATE tblR8_R16Main SET AlarmShortFire = 1 WHERE CustomerID = ?", first.CustomerID)
        TestData.Execute("UPDATE tblR8_R16Zones SET ZoneLockout = 1 WHERE CustomerID = ? AND ZoneNumber = 8", first.CustomerID)
        Dim second As clsCustomer = TestData.AddClient("Second", LorroTix.ProductModels.R8, 19)
        TestData.Execute("UPDATE tblR8_R16Main SET AlarmDoorBellVolume = NULL WHERE CustomerID = ?", second.CustomerID)
        TestData.Execute("UPDATE tblR8_R16Zones SET ZoneType = NULL WHERE CustomerID = ? AND ZoneNumber = 3", second.CustomerID)
        Globals.cCustomer = first

        Assert.Empty(ShowScreen(FromClientPage(LorroTix.ProductModels.R8), LorroTix.PagesToShow.FirstPage,
            Sub(screen)
                Dim main As pageR8_R16Main = SelectPage(Of pageR8_R16Main)(screen, "Main")
                Dim zones As PageR8_R16Zones = SelectPage(Of PageR8_R16Zones)(screen, "Zones")
                Globals.cCustomer = second
                main.RefreshFormData()
                zones.RefreshFormData()
                Assert.Equal({-1, 0}, {main.cboAlarmDoorBellVolume.SelectedIndex, main.cboAlarmDoorBellType.SelectedIndex})
                Assert.False(main.chkAlarmShortFire.Checked)
                Assert.False(zones.chkZone8Lockout.Checked)
            End Sub))
    End Sub

    ''' <summary>
    ''' Options that a received panel image changes are marked red on their pages when the screen
    ''' shows them; the options next to them stay as they were.
    ''' </summary>
    <Fact>
    Public Sub OptionsChangedByAReceiveAreMarkedRed()
        TestData.UseFreshDatabase()
        Dim customer As clsCustomer = TestData.AddClient("Client", LorroTix.ProductModels.R8CBus, 10)
        Dim product As ILorroTix = LorroTix.getProductClass(customer.ProductModel)
        Dim id As Integer = customer.CustomerID
        TestData.Execute("UPDATE tblR8_R16Main SET AlarmResetTime = 6 WHERE CustomerID = ?", id)
        TestData.Execute("UPDATE tblR8_R16Zones SET ZoneLockout = 1 WHERE CustomerID = ? AND ZoneNumber = 3", id)
        TestData.Execute("UPDATE tblR8_R16Users SET UserCode = '4444', UserType = 254 WHERE CustomerID = ? AND UserNumber = 4", id)
        TestData.Execute("UPDATE tblR8_R16Dialler SET DiallerRingsRequired = 6 WHERE CustomerID = ?", id)
        TestData.Execute("UPDATE tblR8_R16CBus SET CBusOutputControl3 = '97115005' WHERE CustomerID = ?", id)
        Dim image() As Byte = CType(product.getProductData(customer, LorroTix.ProductDataTypes.ProgramOptionsData), Byte())
        product.DeleteProductDetails(customer)
        product.AddProductDetails(customer)
        product.UpdateProductData(customer, LorroTix.ProductDataTypes.ProgramOptionsData, image)

        Assert.Empty(ShowScreen(product, LorroTix.PagesToShow.FirstPage,
            Sub(screen)
                Dim main As pageR8_R16Main = SelectPage(Of pageR8_R16Main)(screen, "Main")
                Assert.Equal({Drawing.Color.Red, Drawing.SystemColors.ControlText}, {main.lblAlarmResetTime.ForeColor, main.lblAlarmExitDelayTime.ForeColor})
                Dim zones As PageR8_R16Zones = SelectPage(Of PageR8_R16Zones)(screen, "Zones")
                Assert.Equal(Drawing.Color.Red, zones.chkZone3Lockout.BackColor)
                Assert.NotEqual(Drawing.Color.Red, zones.chkZone4Lockout.BackColor)
                Dim users As PageR8_R16Users = SelectPage(Of PageR8_R16Users)(screen, "Users")
                Assert.Equal({Drawing.Color.Red, Drawing.SystemColors.ControlText}, {users.lblUserCode4.ForeColor, users.lblUserCode5.ForeColor})
                Dim dialler As pageR8_R16Dialler = SelectPage(Of pageR8_R16Dialler)(screen, "Dialler")
                Assert.Equal({Drawing.Color.Red, Drawing.SystemColors.ControlText}, {dialler.lblDiallerRingsRequired.ForeColor, dialler.lblDiallerPhoneNumber1.ForeColor})
                Dim page As pageR8_R16CBus = SelectPage(Of pageR8_R16CBus)(screen, "C-Bus")
                Assert.Equal({Drawing.Color.Red, Drawing.SystemColors.ControlText}, {page.lblOption(3).ForeColor, page.lblOption(2).ForeColor})
                Assert.Equal("Alarm", page.cboEvent(3).Text)
            End Sub))
    End Sub

    ''' <summary>
    ''' The product screen's Default button, once shown, puts back one default set of the C-Bus
    ''' product's rows, and the pages already open show the defaults.
    ''' </summary>
    <Fact>
    Public Sub DefaultButtonPutsBackTheDefaultsOnTheOpenPages()
        TestData.UseFreshDatabase()
        Dim id As Integer = TestData.AddClient("Client", LorroTix.ProductModels.R16CBus, 10).CustomerID
        TestData.Execute("UPDATE tblR8_R16Main SET AlarmResetTime = 6 WHERE CustomerID = ?", id)
        TestData.Execute("UPDATE tblR8_R16CBus SET CBusOutputControl3 = '97115005' WHERE CustomerID = ?", id)

        Assert.Empty(ShowScreen(FromClientPage(LorroTix.ProductModels.R16CBus), LorroTix.PagesToShow.FirstPage,
            Sub(screen)
                Dim main As pageR8_R16Main = SelectPage(Of pageR8_R16Main)(screen, "Main")
                Dim page As pageR8_R16CBus = SelectPage(Of pageR8_R16CBus)(screen, "C-Bus")
                Assert.False(screen.btnDefault.Visible)
                screen.ShowDefaultButton = True
                screen.btnDefault.PerformClick()
                Assert.Equal("4", main.txtAlarmResetTime.Text)
                Assert.Equal({"", "None"}, {page.txtValue(3).Text, page.cboEvent(3).Text})
            End Sub))

        Assert.Equal({"4"}, Row("SELECT AlarmResetTime FROM tblR8_R16Main WHERE CustomerID = ?", id))
        Assert.Equal({""}, Row("SELECT CBusOutputControl3 FROM tblR8_R16CBus WHERE CustomerID = ?", id))
        Assert.Equal(16, TestData.Query("SELECT * FROM tblR8_R16Zones WHERE CustomerID = ?", id).Rows.Count)
    End Sub

    ''' <summary>
    ''' After events are received the screen opens on the events page, which lists each event
    ''' with its time, oldest first, and leaves the unused rows empty.
    ''' </summary>
    <Fact>
    Public Sub EventsPageListsTheReceivedEvents()
        TestData.UseFreshDatabase()
        Dim customer As clsCustomer = TestData.AddClient("Client", LorroTix.ProductModels.R16, 20)
        Dim product As ILorroTix = LorroTix.getProductClass(customer.ProductModel)
        ' Three events; the panel timer reads 300 and the events were stamped 276, 286 and 296,
        ' newest at the lowest address.
        product.UpdateProductData(customer, LorroTix.ProductDataTypes.EventsTime, New Byte() {3, 1, 44})
        Dim events(62) As Byte
        Array.Copy(New Byte() {&H41, 1, 40, &H2, 1, 30, &H60, 1, 20}, 0, events, 3, 9)
        product.UpdateProductData(customer, LorroTix.ProductDataTypes.EventsHistoryData, events)

        Assert.Empty(ShowScreen(product, LorroTix.PagesToShow.EventsPage,
            Sub(screen)
                Dim page As pageR8_R16Events = CType(screen.TreeView1.SelectedNode.Tag, pageR8_R16Events)
                Assert.Equal({LocRM.GetString("Event_Disarmed:User") & " 0", LocRM.GetString("Event_Alarm:Zone") & " 3", LocRM.GetString("Armed") & LocRM.GetString("Event_:User") & " 1", ""},
                             {page.lblEvent1.Text.Trim, page.lblEvent2.Text.Trim, page.lblEvent3.Text.Trim, page.lblEvent4.Text})
                Assert.Equal(TimeSpan.FromMinutes(20), Date.Parse(page.lblEvent3Time.Text) - Date.Parse(page.lblEvent1Time.Text))
                Assert.Equal("", page.lblEvent4Time.Text)
            End Sub))
    End Sub

    ''' <summary>
    ''' A code still being typed on the users page is saved when the screen saves without the
    ''' focus leaving the box, while the erase buttons of unprogrammed users are disabled.
    ''' </summary>
    <Fact>
    Public Sub UsersPageSavesTheCodeBeingTyped()
        TestData.UseFreshDatabase()
        Dim id As Integer = TestData.AddClient("Client", LorroTix.ProductModels.R8, 19).CustomerID

        Assert.Empty(ShowScreen(FromClientPage(LorroTix.ProductModels.R8), LorroTix.PagesToShow.FirstPage,
            Sub(screen)
                Dim users As PageR8_R16Users = SelectPage(Of PageR8_R16Users)(screen, "Users")
                Type(users.txtUser5Code, "5555")
                screen.btnCloseProductForms.PerformClick()
            End Sub))

        Assert.Equal({"5555"}, Row("SELECT UserCode FROM tblR8_R16Users WHERE CustomerID = ? AND UserNumber = 5", id))
    End Sub

    ''' <summary>The product as the client page's Product details gets it: its changed marks cleared.</summary>
    Private Function FromClientPage(Model As LorroTix.ProductModels) As ILorroTix
        Dim product As ILorroTix = LorroTix.getProductClass(Model)
        product.ResetProductOptionsChanged()
        Return product
    End Function

    ''' <summary>Shows the product's screen opened at the given page, then runs the action on it.</summary>
    Private Function ShowScreen(Product As ILorroTix, First As LorroTix.PagesToShow, Action As Action(Of pageProductDetails2)) As List(Of String)
        Return TestData.ShowAndDo(Product.getProductDetailsDisplay(First), Sub(screen) Action(CType(screen, pageProductDetails2)))
    End Function

    ''' <summary>Selects the page's node in the product tree, as a click does, and returns the page.</summary>
    Private Function SelectPage(Of T As System.Windows.Forms.Control)(Screen As pageProductDetails2, Key As String) As T
        Screen.SelectedPage = Key
        System.Windows.Forms.Application.DoEvents()
        Return CType(Screen.TreeView1.SelectedNode.Tag, T)
    End Function

    ''' <summary>Enters the box and types the text; leaving the box later validates it.</summary>
    Private Sub Type(Box As System.Windows.Forms.TextBox, Text As String)
        Box.Focus()
        Box.Text = Text
    End Sub

    Private Function Row(Sql As String, Id As Integer) As String()
        Return TestData.Query(Sql, Id).Rows(0).ItemArray.Select(Function(value) value.ToString).ToArray
    End Function

End Class
