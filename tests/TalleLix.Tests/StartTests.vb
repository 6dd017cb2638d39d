Imports System.IO

''' <summary>
''' Checks what happens when the program starts: a first start creates the database at version 21,
''' and a database at another version is backed up and rebuilt with its clients and their settings
''' kept. The rest drives the password prompt on its own and through the main window. A test can't
''' answer a message box it has caused while that box waits in its own modal loop, so each such test
''' runs its action beside a WinForms timer. The timer's ticks close each message box and record its
''' caption and text. Those recorded lines are what the tests assert on.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub FirstStartCreatesTheDatabaseAtVersion21()
        ' The new folder holds no database file, so CheckDatabase has to create one rather than
        ' open one.
        TestData.UseEmptyDataFolder()

        Assert.True(New clsDatabaseCreator().CheckDatabase())

        Assert.True(File.Exists(clsDatabase.getDatabaseFileName()))
        Assert.Equal(21, CInt(clsDatabase.ReadDatabaseField("tblConfig", "DatabaseVersion")))
    End Sub

    ''' <summary>
    ''' A database of another version is backed up and rebuilt into a fresh copy of the default
    ''' database; the clients and their product settings come across, under new IDs.
    ''' </summary>
    <Fact>
    Public Sub DatabaseAtAnotherVersionIsBackedUpAndRebuiltKeepingTheClients()
        TestData.UseFreshDatabase()
        ' Ann keeps her defaults so that her zone rows can be counted after the rebuild; Bob gets
        ' changed values in the client table, the product's main table and zone 16, which prove
        ' that each kind of row came across.
        Dim ann As clsCustomer = TestData.AddClient("Ann", LorroTix.ProductModels.D16, 80)
        Dim bob As clsCustomer = TestData.AddClient("Bob", LorroTix.ProductModels.D16, 80)
        TestData.Execute("UPDATE tblCustomer SET City = ?, AlarmPhone = ? WHERE CustomerID = ?", "Sampletown", "0123", bob.CustomerID)
        TestData.Execute("UPDATE tblD8_D16 SET AlarmSupervisoryTime = ? WHERE CustomerID = ?", 123, bob.CustomerID)
        TestData.Execute("UPDATE tblD8_D16Zones SET ZoneIdCode = ? WHERE CustomerID = ? AND ZoneNumber = ?", "9999", bob.CustomerID, 16)
        ' Marking the database as version 20 is what makes CheckDatabase treat it as another
        ' version and rebuild it.
        Assert.True(clsDatabase.UpdateDatabaseFields("tblConfig", "DatabaseVersion = 20"))

        Dim result As Boolean
        ' The result is caught inside the lambda because DismissMessages takes a plain Action; any
        ' box the rebuild showed would be closed and recorded, so the empty list below shows that
        ' none appeared.
        Dim messages As List(Of String) = DismissMessages(Sub() result = New clsDatabaseCreator().CheckDatabase())

        Assert.Empty(messages)
        Assert.True(result)
        Assert.Equal(21, CInt(clsDatabase.ReadDatabaseField("tblConfig", "DatabaseVersion")))
        ' The backup sits beside the database under the same name with "001" appended.
        Assert.True(File.Exists(clsDatabase.getDatabaseFileName() & "001"))
        ' The working copy in the application data folder must be gone once the rebuild is done.
        Assert.False(File.Exists(Path.Combine(CommonApplicationData.ApplicationDataDirectory, "Temp.mdb")))
        Assert.DoesNotContain("frmUpdateDatabase", OpenFormNames())

        ' Ordering by name puts Ann in row 0 and Bob in row 1 for the checks below.
        Dim clients As DataTable = TestData.Query("SELECT CustomerID, Client, LorroTixID, ProductVersion, City, AlarmPhone FROM tblCustomer ORDER BY Client")
        Assert.Equal(2, clients.Rows.Count)
        Assert.Equal({"Ann", "22", "80"}, {clients.Rows(0)("Client").ToString(), clients.Rows(0)("LorroTixID").ToString(), clients.Rows(0)("ProductVersion").ToString()})
        Assert.Equal({"Bob", "Sampletown", "0123"}, {clients.Rows(1)("Client").ToString(), clients.Rows(1)("City").ToString(), clients.Rows(1)("AlarmPhone").ToString()})
        ' The rebuild gives clients new IDs, so Bob's product rows are found through the ID read
        ' here and not through bob.CustomerID.
        Dim bobNewID As Object = clients.Rows(1)("CustomerID")
        Assert.Equal(123L, CLng(TestData.Query("SELECT AlarmSupervisoryTime FROM tblD8_D16 WHERE CustomerID = ?", bobNewID).Rows(0)(0)))
        Assert.Equal("9999", TestData.Query("SELECT ZoneIdCode FROM tblD8_D16Zones WHERE CustomerID = ? AND ZoneNumber = ?", bobNewID, 16).Rows(0)(0).ToString())
        ' Ann's zone rows must come across as a full set of 16.
        Assert.Equal(16, TestData.Query("SELECT * FROM tblD8_D16Zones WHERE CustomerID = ?", clients.Rows(0)("CustomerID")).Rows.Count)
    End Sub

    <Fact>
    Public Sub RightPasswordIsAccepted()
        Using prompt As New frmPassword("Secret1")
            prompt.Show()
            prompt.txtPassword.Text = "Secret1"

            ' A wrong entry would show a message box that blocks the click; the helper's timer
            ' records and closes it, so an empty list means the password passed without complaint.
            Dim messages As List(Of String) = DismissMessages(Sub() prompt.OK.PerformClick())

            Assert.Empty(messages)
            Assert.True(prompt.PasswordOK)
            Assert.False(prompt.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub ThreeWrongPasswordsCloseThePrompt()
        Using prompt As New frmPassword("Secret1")
            prompt.Show()
            Dim messages As New List(Of String)

            ' None of these passes against "Secret1": a different case, an empty entry and a
            ' trailing space are each refused.
            For Each attempt As String In {"secret1", "", "Secret1 "}
                ' The prompt must still be open before each of the three tries.
                Assert.True(prompt.Visible)
                prompt.txtPassword.Text = attempt
                messages.AddRange(DismissMessages(Sub() prompt.OK.PerformClick()))
                Assert.False(prompt.PasswordOK)
            Next

            Assert.False(prompt.Visible)
            Assert.Equal(3, messages.Count)
            Assert.Equal(Global.TalleLix.My.Resources.frmPasswordText.PasswordError & ": " & Global.TalleLix.My.Resources.frmPasswordText.PasswordIncorrect_TryAgain, messages(0))
            Assert.Equal(messages(0), messages(1))
            ' The first two failures ask for another try; only the third reports too many retries.
            Assert.Equal(Global.TalleLix.My.Resources.frmPasswordText.PasswordError & ": " & Global.TalleLix.My.Resources.frmPasswordText.PasswordIncorrect_TooManyRetries, messages(2))
        End Using
    End Sub

    <Fact>
    Public Sub ClosingThePromptWithoutItsOKButtonPassesNothing()
        Using prompt As New frmPassword("Secret1")
            prompt.Show()
            prompt.txtPassword.Text = "Secret1"

            ' Closing the prompt without clicking OK must leave PasswordOK false, even though the
            ' right password is typed.
            prompt.Close()

            Assert.False(prompt.PasswordOK)
        End Using
    End Sub

    ''' <summary>
    ''' With a database password the main window asks for it before anything else; three wrong
    ''' answers close the main window before the client page is made.
    ''' </summary>
    <Fact>
    Public Sub MainWindowClosesAfterThreeWrongPasswords()
        TestData.UseFreshDatabase()
        Dim main As New frmMain
        main.DatabasePassword = "Secret1"
        Dim attempts As Integer
        Dim clicking As Boolean
        Dim messages As New List(Of String)

        ' The test answers the prompt from this timer's ticks, because these ticks run while
        ' main.Show is still busy with the prompt.
        Using timer As New System.Windows.Forms.Timer With {.Interval = 200}
            AddHandler timer.Tick, Sub()
                                       ' Each tick closes at most one message box and then
                                       ' returns, so no box is still open when the next answer is
                                       ' typed.
                                       For Each open As System.Windows.Forms.Form In OpenForms()
                                           If open.GetType().Name = "MessageBoxForm" Then
                                               messages.Add(MessageText(open))
                                               open.Close()
                                               Return
                                           End If
                                       Next
                                       ' While a click is queued, the tick types no further
                                       ' answer; without this check the same prompt could be
                                       ' answered twice.
                                       If clicking Then Return
                                       For Each open As System.Windows.Forms.Form In OpenForms()
                                           Dim prompt As frmPassword = TryCast(open, frmPassword)
                                           If prompt IsNot Nothing AndAlso prompt.Visible Then
                                               ' Each try types a different wrong text ("Wrong1",
                                               ' "Wrong2", …) and is counted in attempts.
                                               attempts += 1
                                               prompt.txtPassword.Text = "Wrong" & attempts.ToString()
                                               ' Clicked after this tick returns, so that the timer ticks
                                               ' again to close the message box the click shows.
                                               clicking = True
                                               prompt.BeginInvoke(New Action(Sub()
                                                                                 prompt.OK.PerformClick()
                                                                                 clicking = False
                                                                             End Sub))
                                               Return
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            main.Show()
            timer.Stop()
        End Using

        Assert.Equal(3, attempts)
        Assert.Equal(3, messages.Count)
        Assert.False(main.Visible)
        ' An empty display panel shows that the client page was never made.
        Assert.Empty(main.pnlDisplay.Controls)
        Assert.DoesNotContain("frmPassword", OpenFormNames())
        ' The window isn't in a Using block, so it is released here.
        main.Dispose()
    End Sub

    ''' <summary>
    ''' Runs the action while a timer closes each message box it shows; returns their
    ''' "caption: text" lines.
    ''' </summary>
    Private Shared Function DismissMessages(Action As Action) As List(Of String)
        Dim messages As New List(Of String)
        Using timer As New System.Windows.Forms.Timer With {.Interval = 200}
            ' Unlike the main-window test, each tick closes every message box that is open.
            AddHandler timer.Tick, Sub()
                                       For Each box As System.Windows.Forms.Form In OpenForms()
                                           If box.GetType().Name <> "MessageBoxForm" Then Continue For
                                           messages.Add(MessageText(box))
                                           box.Close()
                                       Next
                                   End Sub
            timer.Start()
            Action()
        End Using
        ' Leaving the Using block has already disposed the timer, so no tick runs after the
        ' messages are returned.
        Return messages
    End Function

    Private Shared Function MessageText(Box As System.Windows.Forms.Form) As String
        ' The box's text is read from a private field by reflection; if that field doesn't exist,
        ' the line ends with an empty text after the caption.
        Dim text As System.Reflection.FieldInfo = Box.GetType().GetField("msgbox_text", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance)
        Return Box.Text & ": " & If(text Is Nothing, "", CStr(text.GetValue(Box)))
    End Function

    Private Shared Function OpenForms() As System.Windows.Forms.Form()
        ' Copying the open forms into an array lets the callers close forms while they loop,
        ' without changing the collection they are looping over.
        Return System.Linq.Enumerable.ToArray(System.Linq.Enumerable.Cast(Of System.Windows.Forms.Form)(System.Windows.Forms.Application.OpenForms))
    End Function

    Private Shared Function OpenFormNames() As String()
        ' Forms are matched by type name, not by title.
        Return Array.ConvertAll(OpenForms(), Function(f) f.GetType().Name)
    End Function

End Class
