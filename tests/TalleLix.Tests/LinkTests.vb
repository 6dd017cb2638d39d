''' <summary>
''' Talking to a panel: receive and send through pageUDLoad against the panel stand-in at the far
''' end of a socat pty pair, and the modem result lines ModemComms reads.
''' </summary>
Public Class LinkTests

    ''' <summary>
    ''' Receive options over a direct connection puts the panel's memory into the product's
    ''' tables (D8 V5.5: entry delay 1 at 40, exit delay at 42, reset time at 43).
    ''' </summary>
    <Fact>
    Public Sub ReceiveOptionsFillsTheTablesFromThePanelMemory()
        Dim folder As String = TestData.UseFreshDatabase()
        Dim customer As clsCustomer = TestData.AddClient("Direct", LorroTix.ProductModels.D8Version4, 55)
        customer.DirectConnect = True
        Dim memory(PanelLink.D8V55MemorySize - 1) As Byte
        memory(40) = 25
        memory(42) = 30
        memory(43) = 5

        Using link As New PanelLink(folder, memory, "D8Version5 5.5 1234")
            Dim messages As List(Of String) = link.Transfer(LorroTix.getProductClass(LorroTix.ProductModels.D8Version4), clsCustomer.TalleLixFunctions.ReceiveDataFromProduct)

            Assert.Empty(messages)
            Assert.True(link.Completed, String.Join(vbLf, link.Output))
        End Using
        Dim row As DataRow = TestData.Query("SELECT AlarmEntryDelayTime1, AlarmAreaExitDelay, AlarmResetTime FROM tblD8_D16 WHERE CustomerID = ?", customer.CustomerID).Rows(0)
        Assert.Equal({25, 30, 5}, {CInt(row(0)), CInt(row(1)), CInt(row(2))})
    End Sub

    ''' <summary>
    ''' Send options over the modem (modem string, dial, CONNECT) writes an option changed in the
    ''' tables into the panel's memory at its address, and the panel is told to save it.
    ''' </summary>
    <Fact>
    Public Sub SendOptionsOverTheModemWritesTheOptionAtItsAddress()
        Dim folder As String = TestData.UseFreshDatabase()
        Dim customer As clsCustomer = TestData.AddClient("Modem", LorroTix.ProductModels.D8Version4, 55)
        customer.AlarmPhoneNumber = "5551234"
        TestData.Execute("UPDATE tblD8_D16 SET AlarmAreaExitDelay = ? WHERE CustomerID = ?", 45, customer.CustomerID)
        Dim memory(PanelLink.D8V55MemorySize - 1) As Byte

        Using link As New PanelLink(folder, memory, "D8Version5 5.5 1234", "--modem")
            Dim messages As List(Of String) = link.Transfer(LorroTix.getProductClass(LorroTix.ProductModels.D8Version4), clsCustomer.TalleLixFunctions.SendDataToProduct)

            Assert.Empty(messages)
            Assert.True(link.Completed, String.Join(vbLf, link.Output))
            Assert.Contains(link.Output, Function(line) line.StartsWith("-> CONNECT"))
            Assert.Contains(link.Output, Function(line) line.StartsWith("<- SaveEeprom"))
            Assert.Equal(45, IO.File.ReadAllBytes(link.Image)(42))
        End Using
    End Sub

    ''' <summary>
    ''' Client > Product details for a client of no model, answered OK: the panel is dialled, its
    ''' model and options are read, and that product's screen opens with the call still up.
    ''' </summary>
    <Fact>
    Public Sub ProductDetailsOfAClientWithNoModelOpensTheScreenOfTheModelRead()
        Dim folder As String = TestData.UseFreshDatabase()
        TestData.Execute("INSERT INTO tblCustomer (Client, AlarmPhone, LorroTixID, CurrentProductIDDetails, ProductVersion) VALUES (?, ?, 0, 0, 0)", "New panel", "5551234")
        Dim memory(PanelLink.D8V55MemorySize - 1) As Byte
        memory(42) = 30

        Using link As New PanelLink(folder, memory, "D8Version5 5.5 1234", "--modem"), main As New frmMain
            GetType(mdlMain).GetField("StartUpForm", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).SetValue(Nothing, New Windows.Forms.Form)
            main.Show()
            Global.TalleLix.My.MySettings.Default.SerialPort = link.ProgramEnd
            ClientDatabaseTests.Answer(Sub() main.mnuClientProductDetails.PerformClick())
            Dim screen As Func(Of pageProductDetails2) = Function() main.pnlDisplay.Controls.OfType(Of pageProductDetails2).FirstOrDefault(Function(c) c.Visible)
            Dim deadline As Date = Date.Now.AddSeconds(60)
            Do Until screen() IsNot Nothing OrElse Date.Now > deadline
                Windows.Forms.Application.DoEvents()
                Threading.Thread.Sleep(5)
            Loop

            Assert.True(screen() IsNot Nothing, String.Join(vbLf, link.Output))
            Assert.Equal({"True", "Main"}, {screen().ShowHangupButton.ToString(), screen().SelectedPage})
            Assert.Equal({CInt(LorroTix.ProductModels.D8Version4), 55}, Array.ConvertAll(TestData.Query("SELECT LorroTixID, ProductVersion FROM tblCustomer").Rows(0).ItemArray, Function(v) CInt(v)))
            Assert.Equal(30, CInt(TestData.Query("SELECT AlarmAreaExitDelay FROM tblD8_D16").Rows(0)(0)))
            ' Closing validates the pages, whose blank fields each refuse with a message box.
            ClientDatabaseTests.Answer(AddressOf main.Close)
        End Using
    End Sub

    ''' <summary>
    ''' Client > Client database picked while the panel of a client of no model is being read (no
    ''' product screen yet) shows the client list again.
    ''' </summary>
    <Fact>
    Public Sub ClientDatabasePickedWhileAClientWithNoModelIsReadShowsTheClients()
        Dim folder As String = TestData.UseFreshDatabase()
        TestData.Execute("INSERT INTO tblCustomer (Client, AlarmPhone, LorroTixID, CurrentProductIDDetails, ProductVersion) VALUES (?, ?, 0, 0, 0)", "New panel", "5551234")

        Using link As New PanelLink(folder, New Byte(PanelLink.D8V55MemorySize - 1) {}, "D8Version5 5.5 1234", "--modem"), main As New frmMain
            GetType(mdlMain).GetField("StartUpForm", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).SetValue(Nothing, New Windows.Forms.Form)
            main.Show()
            Global.TalleLix.My.MySettings.Default.SerialPort = link.ProgramEnd
            ClientDatabaseTests.Answer(Sub() main.mnuClientProductDetails.PerformClick())

            main.mnuClientDatabase.PerformClick()

            Assert.True(main.pnlDisplay.Controls.OfType(Of pageClients).Single().Visible)
            ClientDatabaseTests.Answer(AddressOf main.Close)
        End Using
    End Sub

    ''' <summary>Each result line the modem may give is read as its code; any other line is passed over.</summary>
    <Theory>
    <InlineData("OK", "Ok")>
    <InlineData("CONNECT", "Connect")>
    <InlineData("CONNECT 9600", "Connect")>
    <InlineData("RING", "Ring")>
    <InlineData("NO CARRIER", "NoCarrier")>
    <InlineData("ERROR", "CommandError")>
    <InlineData("NO DIALTONE", "NoDialtone")>
    <InlineData("BUSY", "Busy")>
    <InlineData("NO ANSWER", "NoAnswer")>
    <InlineData("BLACKLISTED", "Blacklisted")>
    <InlineData("AT DT5551234", "NoResponse")>
    Public Sub ModemResultLineIsReadAsItsCode(Line As String, Code As String)
        Dim modem As New ModemComms(New IO.Ports.SerialPort)
        modem.DebugFile = New IO.StreamWriter(New IO.MemoryStream)
        Dim parse As Reflection.MethodInfo = GetType(ModemComms).GetMethod("getModemResponse", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)

        Dim result As Object = parse.Invoke(modem, New Object() {vbCrLf & Line & vbCrLf})

        Assert.Equal(Code, result.ToString())
    End Sub

End Class

''' <summary>
''' A socat pty pair on link names of the test's own (the program's end and the panel's end), with
''' the panel stand-in (stubs/PanelStandIn) on the panel's end when arguments are given. Both
''' processes are killed and the link names removed on Dispose.
''' </summary>
Friend Class PanelLink
    Implements IDisposable

    ''' <summary>A D8 V5.5's EEPROM and events memory, as the stand-in keeps them in its image file.</summary>
    Friend Const D8V55MemorySize As Integer = 476 + 550

    Friend ReadOnly ProgramEnd As String
    Friend ReadOnly PanelEnd As String
    Friend ReadOnly Image As String
    ''' <summary>The lines the stand-in printed: each frame and modem line it received and sent.</summary>
    Friend ReadOnly Output As New List(Of String)
    ''' <summary>Set when pageUDLoad raised UpDownLoadComplete.</summary>
    Friend Completed As Boolean

    Private ReadOnly socat As Diagnostics.Process
    Private ReadOnly standIn As Diagnostics.Process

    ''' <summary>
    ''' StandInArguments: the stand-in's MODEL VERSION ACCOUNT (Nothing: no stand-in); Options: its
    ''' switches (--modem). Memory, when given, is the stand-in's image file at its start.
    ''' </summary>
    Friend Sub New(Folder As String, Memory() As Byte, StandInArguments As String, Optional Options As String = "")
        Dim name As String = IO.Path.Combine("/tmp", "tallelix-link-" & Guid.NewGuid().ToString("N").Substring(0, 8))
        ProgramEnd = name & "-program"
        PanelEnd = name & "-panel"
        Image = IO.Path.Combine(Folder, "panel.img")
        mdlMain.DebugFileName = IO.Path.Combine(Folder, "Debug.log")

        socat = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("socat", "-d pty,raw,echo=0,link=" & ProgramEnd & " pty,raw,echo=0,link=" & PanelEnd) With {.UseShellExecute = False})
        WaitFor(Function() IO.File.Exists(ProgramEnd) AndAlso IO.File.Exists(PanelEnd), 10, "socat's pty pair")

        If StandInArguments IsNot Nothing Then
            If Memory IsNot Nothing Then IO.File.WriteAllBytes(Image, Memory)
            Dim exe As String = IO.Path.Combine(RepositoryRoot, "stubs", "PanelStandIn", "bin", "Debug", "net48", "PanelStandIn.exe")
            Dim info As New Diagnostics.ProcessStartInfo("mono", String.Join(" ", exe, StandInArguments, Image, PanelEnd, Options)) With {
                .UseShellExecute = False, .RedirectStandardOutput = True}
            standIn = New Diagnostics.Process With {.StartInfo = info}
            AddHandler standIn.OutputDataReceived, Sub(sender, e) If e.Data IsNot Nothing Then SyncLock Output : Output.Add(e.Data) : End SyncLock
            standIn.Start()
            standIn.BeginOutputReadLine()
            WaitFor(Function() Array.Exists(Lines(), Function(line) line.StartsWith("Panel ")), 20, "the panel stand-in")
        End If
    End Sub

    ''' <summary>The repository's root, five folders above tests/TalleLix.Tests/bin/Debug/net48.</summary>
    Friend Shared ReadOnly Property RepositoryRoot As String
        Get
            Return IO.Path.GetFullPath(IO.Path.Combine(IO.Path.GetDirectoryName(GetType(PanelLink).Assembly.Location), "..", "..", "..", "..", ".."))
        End Get
    End Property

    Private Function Lines() As String()
        SyncLock Output
            Return Output.ToArray()
        End SyncLock
    End Function

    ''' <summary>
    ''' Runs one function of pageUDLoad on the program's end, shown in a window as frmMain shows it,
    ''' until UpDownLoadComplete (at most 60 s); returns the dialogs it opened.
    ''' </summary>
    Friend Function Transfer(Product As ILorroTix, UDLFunction As clsCustomer.TalleLixFunctions) As List(Of String)
        Dim page As New pageUDLoad
        page.setProduct(Product)
        AddHandler page.UpDownLoadComplete, Sub(connected) Completed = True
        Global.TalleLix.My.MySettings.Default.SerialPort = ProgramEnd
        Using port As New IO.Ports.SerialPort
            Return TestData.ShowAndDo(page,
                Sub()
                    page.StartUpDownload(port, UDLFunction)
                    Pump(page, port, Function() Completed, 60)
                End Sub)
        End Using
    End Function

    ''' <summary>
    ''' Runs the window's messages (pageUDLoad's timers) and hands the bytes arriving on the open
    ''' port to pageUDLoad.ReceivedData, as frmMain's poll does under Mono, until Done or Seconds
    ''' have passed. EachTurn runs once a turn.
    ''' </summary>
    Friend Shared Sub Pump(Page As pageUDLoad, Port As IO.Ports.SerialPort, Done As Func(Of Boolean), Seconds As Integer, Optional EachTurn As Action = Nothing)
        Dim deadline As Date = Date.Now.AddSeconds(Seconds)
        Do Until Done() OrElse Date.Now > deadline
            System.Windows.Forms.Application.DoEvents()
            If Port.IsOpen AndAlso Port.BytesToRead > 0 Then
                Dim bytes(Port.BytesToRead - 1) As Byte
                Port.Read(bytes, 0, bytes.Length)
                Page.ReceivedData(bytes)
            End If
            If EachTurn IsNot Nothing Then EachTurn()
            Threading.Thread.Sleep(5)
        Loop
    End Sub

    Private Shared Sub WaitFor(Ready As Func(Of Boolean), Seconds As Integer, What As String)
        Dim deadline As Date = Date.Now.AddSeconds(Seconds)
        Do Until Ready()
            If Date.Now > deadline Then Throw New TimeoutException(What & " did not start in " & Seconds & " s")
            Threading.Thread.Sleep(50)
        Loop
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each process As Diagnostics.Process In {standIn, socat}
            If process IsNot Nothing AndAlso Not process.HasExited Then
                process.Kill()
                process.WaitForExit(5000)
            End If
        Next
        IO.File.Delete(ProgramEnd)
        IO.File.Delete(PanelEnd)
    End Sub

End Class
