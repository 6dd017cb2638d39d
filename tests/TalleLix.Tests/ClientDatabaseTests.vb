''' <summary>
''' Client records on the client page, and the database files: New, Import and Save copy of the
''' database, the numbered backups, and the password that guards the program.
''' </summary>
Public Class ClientDatabaseTests
    Implements IDisposable

    ''' <summary>The window the client page is shown in, as frmMain shows it.</summary>
    Private ReadOnly Host As New Windows.Forms.Form

    Public Sub Dispose() Implements IDisposable.Dispose
        Host.Dispose()
    End Sub

    <Fact>
    Public Sub AddedClientsAreInsertedAndShownWithTheirNewCustomerID()
        TestData.UseFreshDatabase()
        Dim page As pageClients = ShowClientsPage()

        Assert.Empty(Answer(Sub()
                                page.cmdAddClient_Click(Nothing, EventArgs.Empty)
                                page.cmdAddClient_Click(Nothing, EventArgs.Empty)
                            End Sub))

        Assert.Equal({"1 New Client 1", "2 New Client 2"}, Texts(TestData.Query("SELECT CustomerID, Client FROM tblCustomer ORDER BY CustomerID")))
        Assert.Equal({"New Client 2", "2"}, {page.cboClient.Text, page.txtCustomerID.Text})
    End Sub

    ''' <summary>
    ''' A right-click on the client list renames the client; each field is taken when the user leaves
    ''' it, and the page writes them through the command builder.
    ''' </summary>
    <Fact>
    Public Sub RenamedAndEditedClientIsWrittenBack()
        TestData.UseFreshDatabase()
        Dim customer As clsCustomer = TestData.AddClient("Zeta", LorroTix.ProductModels.D16, 80)
        Dim page As pageClients = ShowClientsPage()

        Assert.Empty(Answer(Sub()
                                Raise(page.cboClient, "OnMouseDown", New Windows.Forms.MouseEventArgs(Windows.Forms.MouseButtons.Right, 1, 5, 5, 0))
                                page.cboClient.Text = "Acme Alarms"
                                Raise(page.cboClient, "OnValidated", EventArgs.Empty)
                                page.txtCity.Text = "Leeds"
                                Raise(page.txtCity, "OnValidated", EventArgs.Empty)
                                page.SavePageData()
                            End Sub))

        Assert.Equal({"Acme Alarms Leeds"}, Texts(TestData.Query("SELECT Client, City FROM tblCustomer WHERE CustomerID = ?", customer.CustomerID)))
    End Sub

    <Fact>
    Public Sub DeletedClientLosesItsProductRowsAndItsRow()
        TestData.UseFreshDatabase()
        Dim kept As clsCustomer = TestData.AddClient("Kept", LorroTix.ProductModels.D16, 80)
        Dim deleted As clsCustomer = TestData.AddClient("Removed", LorroTix.ProductModels.D16, 80)
        Dim page As pageClients = ShowClientsPage()
        page.btnLast.PerformClick()

        Dim messages As List(Of String) = Answer(Sub() page.cmdDeleteClient_Click(Nothing, EventArgs.Empty))

        Assert.Equal({LocRM.GetString("All") & " Removed" & LocRM.GetString("DetailsWillBeDeleted")}, messages)
        For Each table As String In Texts(TestData.Query("SELECT m.name FROM sqlite_master m, pragma_table_info(m.name) p WHERE m.type = 'table' AND p.name = 'CustomerID'"))
            Assert.Empty(TestData.Query("SELECT * FROM " & table & " WHERE CustomerID = ?", deleted.CustomerID).Rows)
        Next
        Assert.Equal(57, TestData.Query("SELECT * FROM tblD8_D16Users WHERE CustomerID = ?", kept.CustomerID).Rows.Count)
        Assert.Equal("Kept", page.cboClient.Text)
    End Sub

    <Fact>
    Public Sub NewDatabaseBacksUpTheOldOneAndStartsWithNoClients()
        Dim folder As String = TestData.UseFreshDatabase()
        TestData.AddClient("Old", LorroTix.ProductModels.D16, 80)
        Dim live As String = IO.Path.Combine(folder, clsDatabase.DATABASE_FILE_NAME)
        Dim old() As Byte = IO.File.ReadAllBytes(live)

        Call New clsDatabaseCreator().CreateNewDatabase()

        Assert.Equal(old, IO.File.ReadAllBytes(live & "001"))
        Assert.Empty(TestData.Query("SELECT * FROM tblCustomer").Rows)
        Assert.Equal({"21"}, Texts(TestData.Query("SELECT DatabaseVersion FROM tblConfig")))
    End Sub

    <Fact>
    Public Sub WithAllFiveBackupsTheOldestGoesAndTheOthersMoveUpOne()
        Dim live As String = IO.Path.Combine(TestData.UseFreshDatabase(), clsDatabase.DATABASE_FILE_NAME)
        For i As Integer = 1 To 5
            IO.File.WriteAllText(live & i.ToString("D3"), "backup " & i)
        Next
        Dim old() As Byte = IO.File.ReadAllBytes(live)

        Call New clsDatabaseCreator().CreateNewDatabase()

        Assert.Equal(old, IO.File.ReadAllBytes(live & "001"))
        Assert.Equal({"backup 1", "backup 2", "backup 3", "backup 4"}, Array.ConvertAll({2, 3, 4, 5}, Function(i) IO.File.ReadAllText(live & i.ToString("D3"))))
        Assert.False(IO.File.Exists(live & "006"))
    End Sub

    <Fact>
    Public Sub ImportedDatabaseAtVersion21IsCopiedInAfterABackup()
        Dim saved As String = IO.Path.Combine(TestData.UseFreshDatabase(), "Saved.mdb")
        TestData.AddClient("Saved", LorroTix.ProductModels.D16, 80)
        IO.File.Copy(clsDatabase.getDatabaseFileName(), saved)
        Dim live As String = IO.Path.Combine(TestData.UseFreshDatabase(), clsDatabase.DATABASE_FILE_NAME)
        Dim old() As Byte = IO.File.ReadAllBytes(live)

        Assert.Empty(Answer(Sub() Assert.True(New clsDatabaseCreator().ImportOldDatabase(saved))))

        Assert.Equal(IO.File.ReadAllBytes(saved), IO.File.ReadAllBytes(live))
        Assert.Equal(old, IO.File.ReadAllBytes(live & "001"))
    End Sub

    ''' <summary>
    ''' A version 20 database is rebuilt into a fresh one: the clients get new IDs (the first old one
    ''' was deleted, so the old IDs start at 2) and each keeps its own product rows.
    ''' </summary>
    <Fact>
    Public Sub ImportedOlderDatabaseKeepsEachClientsProductRowsUnderNewIDs()
        Dim old As String = IO.Path.Combine(TestData.UseFreshDatabase(), "Old.mdb")
        Dim dropped As clsCustomer = TestData.AddClient("Dropped", LorroTix.ProductModels.D16, 80)
        Dim d16 As clsCustomer = TestData.AddClient("Sixteen", LorroTix.ProductModels.D16, 80)
        Dim d8 As clsCustomer = TestData.AddClient("Eight", LorroTix.ProductModels.D8Version4, 110)
        TestData.Query("DELETE FROM tblCustomer WHERE CustomerID = ?", dropped.CustomerID)
        TestData.Query("UPDATE tblD8_D16Users SET UserName = ? WHERE CustomerID = ? AND UserNumber = 1", "Ann", d16.CustomerID)
        TestData.Query("UPDATE tblD8_D16Users SET UserName = ? WHERE CustomerID = ? AND UserNumber = 1", "Bob", d8.CustomerID)
        TestData.Query("UPDATE tblD8_D16Users SET UserRadioKey = NULL WHERE CustomerID = ? AND UserNumber = 1", d8.CustomerID)
        TestData.Query("UPDATE tblConfig SET DatabaseVersion = 20")
        IO.File.Copy(clsDatabase.getDatabaseFileName(), old)
        TestData.UseFreshDatabase()

        Assert.Empty(Answer(Sub() Assert.True(New clsDatabaseCreator().ImportOldDatabase(old))))

        Assert.Equal({"1 Sixteen Ann 16", "2 Eight Bob 8"}, Texts(TestData.Query("SELECT c.CustomerID, c.Client, u.UserName, (SELECT COUNT(*) FROM tblD8_D16Zones z WHERE z.CustomerID = c.CustomerID) FROM tblCustomer c JOIN tblD8_D16Users u ON u.CustomerID = c.CustomerID AND u.UserNumber = 1 ORDER BY c.CustomerID")))
        Assert.Equal({"21"}, Texts(TestData.Query("SELECT DatabaseVersion FROM tblConfig")))
    End Sub

    ''' <summary>
    ''' File > Save copy of database, answered in its file dialog: the program's template and its live
    ''' database are refused by name and left as they are; any other name gets the copy, with the
    ''' field being edited saved first.
    ''' </summary>
    <Theory>
    <InlineData("template", "Default021.mdb ")>
    <InlineData("live", "ZenritroUDLoad.mdb ")>
    <InlineData("copy", Nothing)>
    Public Sub SaveCopyRefusesTheTemplatesAndTheLiveFilesNames(Target As String, Refusal As String)
        Dim folder As String = TestData.UseFreshDatabase()
        TestData.AddClient("Saved", LorroTix.ProductModels.D16, 80)
        Dim live As String = IO.Path.Combine(folder, clsDatabase.DATABASE_FILE_NAME)
        Dim fileName As String = If(Target = "template", TestData.DefaultDatabase, If(Target = "live", live, IO.Path.Combine(folder, "Copy.mdb")))
        Dim before() As Byte = If(IO.File.Exists(fileName), IO.File.ReadAllBytes(fileName), Nothing)
        Dim main As New frmMain
        Dim page As pageClients = ShowClientsPage()
        GetType(frmMain).GetProperty("ClientsPage", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(main, page)
        ' An edit still in its field, not yet left, goes into the copy.
        If Refusal Is Nothing Then page.txtCity.Focus() : page.txtCity.Text = "Darwin North"

        Dim messages As List(Of String) = Answer(Sub() main.mnuFileSaveCopyOfDatabase.PerformClick(), Sub(window) SaveAs(window, fileName))

        Dim after() As Byte = IO.File.ReadAllBytes(fileName)
        ' The other tests start from the template: it is put back whatever happened to it.
        If Target = "template" Then IO.File.WriteAllBytes(fileName, before)
        If Refusal Is Nothing Then
            Assert.Equal(IO.File.ReadAllBytes(live), after)
            Assert.Equal({"Darwin North"}, Texts(TestData.Query("SELECT City FROM tblCustomer")))
        Else
            Assert.Contains(Refusal & Global.TalleLix.My.Resources.frmMainText.FileNameCannotBeUsed, messages)
            Assert.Equal(before, after)
        End If
    End Sub

    <Theory>
    <InlineData("wrong", "new1", "new1", "CurrentPasswordIsIncorrect")>
    <InlineData("old", "old", "old", "NewPasswordMustBeDifferentToCurrent")>
    <InlineData("old", "new1", "new2", "NewPasswordDoesNotMatch")>
    <InlineData("old", "it's", "it's", "NewPasswordCannotContain")>
    Public Sub ChangePasswordRefusesAndKeepsTheOldOne(Current As String, NewPassword As String, Confirm As String, Message As String)
        TestData.UseFreshDatabase()
        TestData.Query("UPDATE tblConfig SET DatabasePassword = ?", "old")

        Dim messages As List(Of String) = ChangePassword(Current, NewPassword, Confirm)

        Assert.Equal({Global.TalleLix.My.Resources.frmPasswordText.ResourceManager.GetString(Message)}, messages)
        Assert.Equal({"old"}, Texts(TestData.Query("SELECT DatabasePassword FROM tblConfig")))
    End Sub

    ''' <summary>
    ''' The changed password is the one the next start's prompt asks for: the old one is refused
    ''' once, then the new one lets the user in.
    ''' </summary>
    <Fact>
    Public Sub ChangedPasswordIsTheOneTheNextStartAsksFor()
        TestData.UseFreshDatabase()
        TestData.Query("UPDATE tblConfig SET DatabasePassword = ?", "old")
        Assert.Empty(ChangePassword("old", "new1", "new1"))

        Dim attempts As New Queue(Of String)({"old", "new1"})
        Dim passwordOK As Boolean
        Dim messages As List(Of String) = Answer(Sub() passwordOK = CBool(GetType(frmMain).GetMethod("CheckPasswordOK", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(New frmMain, Nothing)),
                                                 Sub(window)
                                                     Dim prompt As frmPassword = TryCast(window, frmPassword)
                                                     If prompt Is Nothing OrElse attempts.Count = 0 Then Return
                                                     prompt.txtPassword.Text = attempts.Dequeue()
                                                     prompt.BeginInvoke(New Action(AddressOf prompt.OK.PerformClick))
                                                 End Sub)

        Assert.True(passwordOK)
        Assert.Equal({Global.TalleLix.My.Resources.frmPasswordText.PasswordIncorrect_TryAgain}, messages)
    End Sub

    Private Function ShowClientsPage() As pageClients
        Dim page As New pageClients
        Host.Controls.Add(page)
        Host.Show()
        Return page
    End Function

    ''' <summary>Help > Change password with the three boxes filled in and OK pressed; returns its messages.</summary>
    Private Shared Function ChangePassword(Current As String, NewPassword As String, Confirm As String) As List(Of String)
        mdlMain.MainForm = New frmMain
        Using dialog As New frmChangePassword
            dialog.Show()
            dialog.txtCurrentPassword.Text = Current
            dialog.txtNewPassword.Text = NewPassword
            dialog.txtConfirmNewPassword.Text = Confirm
            Return Answer(Sub() dialog.OK.PerformClick())
        End Using
    End Function

    ''' <summary>Fills in Mono's save dialog with the file name and presses Save.</summary>
    Private Shared Sub SaveAs(Window As Windows.Forms.Form, FileName As String)
        If Not Window.GetType().FullName.EndsWith("CommonDialog+DialogForm") OrElse Window.Tag IsNot Nothing Then Return
        Window.Tag = FileName
        For Each box As Windows.Forms.ComboBox In Controls(Of Windows.Forms.ComboBox)(Window)
            If box.DropDownStyle = Windows.Forms.ComboBoxStyle.DropDown Then box.Text = FileName
        Next
        Window.BeginInvoke(New Action(AddressOf Controls(Of Windows.Forms.Button)(Window).Find(Function(b) b.Text = "Save").PerformClick))
    End Sub

    ''' <summary>Raises a control's event as the user's mouse or focus would.</summary>
    Private Shared Sub Raise(Control As Windows.Forms.Control, OnEvent As String, Args As EventArgs)
        GetType(Windows.Forms.Control).GetMethod(OnEvent, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Control, {Args})
    End Sub

    ''' <summary>
    ''' Runs Action while a timer plays the user: each message box is read and answered (Yes where
    ''' it asks, else OK); while none is open, every other window is passed to Other. Returns the
    ''' message boxes' texts. Buttons are pressed from the message queue, so that what they open
    ''' is answered too.
    ''' </summary>
    Friend Shared Function Answer(Action As Action, Optional Other As Action(Of Windows.Forms.Form) = Nothing) As List(Of String)
        Dim messages As New List(Of String)
        Dim answered As New HashSet(Of Windows.Forms.Form)
        Using timer As New Windows.Forms.Timer With {.Interval = 200}
            AddHandler timer.Tick, Sub()
                                       Dim open(Windows.Forms.Application.OpenForms.Count - 1) As Windows.Forms.Form
                                       DirectCast(Windows.Forms.Application.OpenForms, Collections.ICollection).CopyTo(open, 0)
                                       Dim boxes() As Windows.Forms.Form = Array.FindAll(open, Function(w) w.GetType().Name = "MessageBoxForm")
                                       For Each box As Windows.Forms.Form In boxes
                                           If Not answered.Add(box) Then Continue For
                                           messages.Add(CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)))
                                           Dim buttons As List(Of Windows.Forms.Button) = Controls(Of Windows.Forms.Button)(box)
                                           Dim button As Windows.Forms.Button = If(buttons.Find(Function(b) b.Text = "Yes"), buttons.Find(Function(b) b.Text = "OK"))
                                           box.BeginInvoke(New Action(AddressOf button.PerformClick))
                                       Next
                                       If boxes.Length = 0 AndAlso Other IsNot Nothing Then Array.ForEach(open, Other)
                                   End Sub
            timer.Start()
            Action()
        End Using
        Return messages
    End Function

    Private Shared Function Controls(Of T As Windows.Forms.Control)(Parent As Windows.Forms.Control) As List(Of T)
        Dim found As New List(Of T)
        For Each child As Windows.Forms.Control In Parent.Controls
            If TypeOf child Is T Then found.Add(DirectCast(child, T))
            found.AddRange(Controls(Of T)(child))
        Next
        Return found
    End Function

    ''' <summary>Each row's values joined by spaces.</summary>
    Private Shared Function Texts(Table As DataTable) As String()
        Dim rows(Table.Rows.Count - 1) As String
        For i As Integer = 0 To rows.Length - 1
            rows(i) = String.Join(" ", Table.Rows(i).ItemArray)
        Next
        Return rows
    End Function

End Class
