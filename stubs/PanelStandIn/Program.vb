' Stands in for an alarm panel, and with --modem for the Hayes modem in front of it, at the far end
' of a socat pty pair. It answers the packet protocol as the program's clsPacket (src/clsEco8x.DecodeEventsEnumsAndPacket.vb)
' frames it and as pageUDLoad.vb and ModemComms.vb use it: identity, EEPROM read, write and save into
' a memory image file, events data, validate/callback with the client account number and hang-up;
' with --modem it first answers the AT commands (OK, CONNECT, RING for a call back, NO CARRIER).
' Each frame and modem line is printed on stdout, one line each.
'
' Usage: PanelStandIn MODEL VERSION ACCOUNT IMAGE [PORT] [--modem] [--faxdefeat] [--db M.L|none]
'   MODEL    a LorroTix.ProductModels name or number, e.g. D8Version5 or 30
'   VERSION  the firmware version as the program shows it, e.g. 5.5 (sent as BCD &H55)
'   ACCOUNT  the client account number, 4 hex digits (Validate/Callback are Acked when it matches)
'   IMAGE    memory image file: the EEPROM, then the memory RequestEventsData reads (events, status);
'            made zero-filled at the model's sizes, with three sample events, when missing
'   PORT     the far end of the pty pair (default /tmp/panel)
'   --faxdefeat  the first dial rings unanswered; a second dial within a minute is answered
'   --db     the panel database version in the identity reply (default: the program's own)

Module Program

    ' Command numbers as clsPacket.PacketCommands gives them.
    Private Const CMD_ACK As Byte = &H0
    Private Const CMD_NAK As Byte = &H1
    Private Const CMD_SEND_IDENTITY As Byte = &H2
    Private Const CMD_REQUEST_IDENTITY As Byte = &H3
    Private Const CMD_REQUEST_EEPROM_DATA As Byte = &H10
    Private Const CMD_EEPROM_DATA As Byte = &H11
    Private Const CMD_SAVE_EEPROM As Byte = &H12
    Private Const CMD_CALLBACK As Byte = &H13
    Private Const CMD_VALIDATE As Byte = &H14
    Private Const CMD_HANG_UP As Byte = &H15
    Private Const CMD_REQUEST_EVENTS_DATA As Byte = &H24

    Private Const START_BYTE As Byte = 2
    Private Const MAX_DATA_LENGTH As Integer = 124
    Private Const FAX_DEFEAT_WINDOW_SECONDS As Integer = 60
    Private Const CALL_BACK_DELAY_SECONDS As Integer = 2

    Private ReadOnly CommandNames As New Dictionary(Of Integer, String) From {
        {&H0, "Ack"}, {&H1, "Nak"}, {&H2, "SendIdentity"}, {&H3, "RequestIdentity"}, {&H10, "RequestEepromData"},
        {&H11, "EepromData"}, {&H12, "SaveEeprom"}, {&H13, "Callback"}, {&H14, "Validate"}, {&H15, "HangUp"},
        {&H20, "ReadTestCallTime"}, {&H21, "SetTestCallTime"}, {&H22, "PasswordVerify"}, {&H23, "SetPassword"},
        {&H24, "RequestEventsData"}, {&H25, "EventsData"}, {&H60, "KeypadString"}, {&H70, "SmartHouseControl"}}

    ' The models LorroTix.getProductClass gives a product class for, numbered as LorroTix.ProductModels.
    Private ReadOnly Models As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase) From {
        {"D24", 20}, {"D16", 22}, {"D8Version4", 23}, {"R8", 24}, {"R16", 28}, {"R8Version2", 29},
        {"D8Version5", 30}, {"D16Version5", 31}, {"R8CBus", 35}, {"R16CBus", 36}, {"D16xCBus", 37}, {"Eco8x", 38},
        {"D8Voice", 62}, {"D16Voice", 63}, {"D8X3G", 96}, {"D16X3G", 97}, {"D8X4G", 98}, {"D16X4G", 99}}

    Private Enum EventLayouts
        None
        Six     ' 80 records of 6 bytes, newest index at 480 (D8/D16 from V5.0, D16xCBus, Eco8x)
        Four    ' 50 records of 4 bytes, newest index at 200, minute counter in the EEPROM at 22 (D8/D16 below V5.0)
        Three   ' count, 16-bit minute timer, then 20 records of 3 bytes from 3 (R8/R16, R8/R16 C-Bus)
    End Enum

    Private intModel As Integer
    Private intVersion As Integer
    Private bytAccount(1) As Byte
    Private strImage As String
    Private bytEeprom() As Byte
    Private bytEvents() As Byte
    Private EventLayout As EventLayouts
    Private intClockAddress As Integer = -1
    Private blnSaveOnWrite As Boolean
    Private intDatabaseMSB As Integer
    Private intDatabaseLSB As Integer
    Private blnDatabaseGiven As Boolean

    Private blnModem As Boolean
    Private blnFaxDefeat As Boolean
    Private blnConnected As Boolean
    Private blnCallbackRequested As Boolean
    Private blnRinging As Boolean
    Private dateRing As Date = Date.MaxValue
    Private dateFirstCall As Date = Date.MinValue
    Private strModemText As String = ""
    Private lstReceived As New List(Of Byte)

    Private stmIn As FileStream
    Private stmOut As FileStream
    Private ReadOnly Chunks As New BlockingCollection(Of Byte())

    Function Main(ByVal args() As String) As Integer
        Dim lstArgs As New List(Of String)
        Dim strPort As String = "/tmp/panel"
        Dim i As Integer = 0

        Try
            Do While i < args.Length
                Select Case args(i).ToLowerInvariant()
                    Case "--modem" : blnModem = True
                    Case "--faxdefeat" : blnFaxDefeat = True
                    Case "--db"
                        i += 1
                        blnDatabaseGiven = True
                        If args(i).ToLowerInvariant() = "none" Then
                            intDatabaseMSB = -1
                        Else
                            intDatabaseMSB = Integer.Parse(args(i).Split("."c)(0))
                            intDatabaseLSB = Integer.Parse(args(i).Split("."c)(1))
                        End If
                    Case Else : lstArgs.Add(args(i))
                End Select
                i += 1
            Loop
            If lstArgs.Count < 4 OrElse lstArgs.Count > 5 Then Throw New ArgumentException("wrong number of arguments")
            If Not Models.TryGetValue(lstArgs(0), intModel) Then intModel = Integer.Parse(lstArgs(0))
            intVersion = CInt(Decimal.Parse(lstArgs(1), CultureInfo.InvariantCulture) * 10)
            If intVersion < 0 OrElse intVersion > 159 OrElse intModel < 0 OrElse intModel > 255 Then Throw New ArgumentException("model or version out of range")
            bytAccount = AccountBytes(lstArgs(2))
            strImage = lstArgs(3)
            If lstArgs.Count = 5 Then strPort = lstArgs(4)
        Catch ex As Exception
            Console.WriteLine("PanelStandIn: " & ex.Message)
            Console.WriteLine("Usage: PanelStandIn MODEL VERSION ACCOUNT IMAGE [PORT] [--modem] [--faxdefeat] [--db M.L|none]")
            Console.WriteLine("Models: " & String.Join(", ", Models.Keys) & " (or a number)")
            Return 2
        End Try

        SetLayout()
        LoadImage()

        stmIn = New FileStream(strPort, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1)
        stmOut = New FileStream(strPort, FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 1)
        Dim thrReader As New Thread(AddressOf ReadPort)
        thrReader.IsBackground = True
        thrReader.Start()

        Console.WriteLine("Panel {0} V{1:0.0}: identity {2}, account {3}, EEPROM {4} bytes + events {5} bytes in {6}, on {7}{8}",
                          intModel, intVersion / 10, HexText(IdentityPayload()), HexText(bytAccount), bytEeprom.Length, bytEvents.Length,
                          strImage, strPort, If(blnModem, " behind a modem" & If(blnFaxDefeat, " (fax defeat)", ""), ""))

        Do
            Dim bytChunk As Byte() = Nothing
            If Chunks.TryTake(bytChunk, 100) Then
                If blnModem AndAlso Not blnConnected Then
                    ModemReceived(bytChunk)
                Else
                    PacketReceived(bytChunk)
                End If
            End If
            If Date.Now >= dateRing Then
                dateRing = Date.MaxValue
                blnRinging = True
                ModemReply("RING")
            End If
        Loop
    End Function

    ''' <summary>
    ''' Sizes read off each product class's getAddressBlocks (the highest address any transfer uses,
    ''' plus one), its RequestEventsData ranges, its events-time (clock) range and its database version.
    ''' Classes whose SendSaveEeprom is False never send SaveEeprom, so their writes are saved at once.
    ''' </summary>
    Private Sub SetLayout()
        Dim intEeprom, intEvents As Integer

        Select Case intModel
            Case 22, 23, 30, 31, 62, 63, 96, 97, 98, 99 ' clsD8_D16
                DefaultDatabaseVersion(6, 0)
                If intVersion >= 100 Then
                    intEeprom = 798 : intClockAddress = 792
                ElseIf intVersion >= 80 Then
                    intEeprom = 548 : intClockAddress = 542
                ElseIf intVersion >= 60 Then
                    intEeprom = 532 : intClockAddress = 526
                ElseIf intVersion >= 55 Then
                    intEeprom = 476 : intClockAddress = 468
                ElseIf intVersion >= 50 Then
                    intEeprom = 440 : intClockAddress = 432
                Else
                    intEeprom = 248
                End If
                ' From V5.0 events 0-480, and from V5.5 the panel status 512-549, through RequestEventsData.
                If intVersion >= 50 Then
                    intEvents = 550 : EventLayout = EventLayouts.Six
                Else
                    intEvents = 201 : EventLayout = EventLayouts.Four
                End If
            Case 37 ' clsD16xCBus
                DefaultDatabaseVersion(3, 1)
                If intVersion >= 14 Then
                    intEeprom = 576 : intClockAddress = 570
                ElseIf intVersion >= 13 Then
                    intEeprom = 574 : intClockAddress = 568
                Else
                    intEeprom = 540 : intClockAddress = 532
                End If
                intEvents = 481 : EventLayout = EventLayouts.Six
            Case 20 ' clsD24: no events
                DefaultDatabaseVersion(1, 0)
                intEeprom = If(intVersion < 15, 464, 474)
                blnSaveOnWrite = True
            Case 38 ' clsEco8x
                DefaultDatabaseVersion(4, 1)
                If intVersion >= 15 Then
                    intEeprom = &HFA : intClockAddress = &HF4
                ElseIf intVersion >= 14 Then
                    intEeprom = &HF7 : intClockAddress = &HF1
                Else
                    intEeprom = &HF6 : intClockAddress = &HF0
                End If
                intEvents = 481 : EventLayout = EventLayouts.Six
                blnSaveOnWrite = True
            Case 24, 28, 29, 35, 36 ' clsR8_R16, clsR8_R16CBus
                DefaultDatabaseVersion(1, 0)
                If intModel >= 35 Then
                    intEeprom = 508
                Else
                    intEeprom = If(intVersion < 20, 400, 542)
                End If
                intEvents = 63 : EventLayout = EventLayouts.Three
                blnSaveOnWrite = True
            Case Else
                DefaultDatabaseVersion(-1, 0)
                Console.WriteLine("Model {0} has no product class in the program: identity only.", intModel)
        End Select
        ReDim bytEeprom(intEeprom - 1)
        ReDim bytEvents(intEvents - 1)
    End Sub

    Private Sub DefaultDatabaseVersion(ByVal intMSB As Integer, ByVal intLSB As Integer)
        If Not blnDatabaseGiven Then intDatabaseMSB = intMSB : intDatabaseLSB = intLSB
    End Sub

    Private Sub LoadImage()
        If File.Exists(strImage) Then
            Dim bytFile() As Byte = File.ReadAllBytes(strImage)
            If bytFile.Length <> bytEeprom.Length + bytEvents.Length Then
                Console.WriteLine("Image {0} holds {1} bytes; this model uses {2}.", strImage, bytFile.Length, bytEeprom.Length + bytEvents.Length)
            End If
            Array.Copy(bytFile, bytEeprom, Math.Min(bytFile.Length, bytEeprom.Length))
            If bytFile.Length > bytEeprom.Length Then
                Array.Copy(bytFile, bytEeprom.Length, bytEvents, 0, Math.Min(bytFile.Length - bytEeprom.Length, bytEvents.Length))
            End If
        Else
            SampleEvents(Date.Now)
            SaveImage()
            Console.WriteLine("Created {0}.", strImage)
        End If
    End Sub

    Private Sub SaveImage()
        Using stmImage As New FileStream(strImage, FileMode.Create)
            stmImage.Write(bytEeprom, 0, bytEeprom.Length)
            stmImage.Write(bytEvents, 0, bytEvents.Length)
        End Using
    End Sub

    ''' <summary>
    ''' Three events 30, 20 and 10 minutes old and the clock at dateNow, laid out as the product
    ''' classes' DecodeEventsData and setEventsTime read them.
    ''' </summary>
    Private Sub SampleEvents(ByVal dateNow As Date)
        Dim intCodes() As Integer = {1, 2, 5}
        Dim i As Integer

        For i = 0 To 2
            Dim dateEvent As Date = dateNow.AddMinutes((i - 3) * 10)
            Select Case EventLayout
                Case EventLayouts.Six
                    ' Type, ID, status (top 2 bits) and minute, hour, day and month high bits, month low bits and year.
                    bytEvents(i * 6) = CByte(intCodes(i))
                    bytEvents(i * 6 + 1) = CByte(i)
                    bytEvents(i * 6 + 2) = CByte(&H80 Or dateEvent.Minute)
                    bytEvents(i * 6 + 3) = CByte(dateEvent.Hour)
                    bytEvents(i * 6 + 4) = CByte(dateEvent.Day * 4 + dateEvent.Month \ 4)
                    bytEvents(i * 6 + 5) = CByte((dateEvent.Month Mod 4) * 64 + dateEvent.Year - 2000)
                    bytEvents(480) = CByte(i)
                Case EventLayouts.Four
                    ' Type and ID nibbles, then the state bit and the 23-bit minute counter at the event.
                    bytEvents(i * 4) = CByte(intCodes(i) * 16 + i)
                    bytEvents(i * 4 + 1) = &H80
                    bytEvents(i * 4 + 2) = CByte((10000 + (i - 3) * 10) \ 256)
                    bytEvents(i * 4 + 3) = CByte((10000 + (i - 3) * 10) Mod 256)
                    bytEvents(200) = CByte(i)
                Case EventLayouts.Three
                    ' Event code, then the 16-bit minute timer at the event.
                    bytEvents(3 + i * 3) = CByte(intCodes(i) * 16 - 16)
                    bytEvents(3 + i * 3 + 1) = CByte((1000 + (i - 3) * 10) \ 256)
                    bytEvents(3 + i * 3 + 2) = CByte((1000 + (i - 3) * 10) Mod 256)
                    bytEvents(0) = CByte(i + 1)
            End Select
        Next

        Select Case EventLayout
            Case EventLayouts.Four
                bytEeprom(23) = CByte(10000 \ 256)
                bytEeprom(24) = CByte(10000 Mod 256)
            Case EventLayouts.Three
                bytEvents(1) = CByte(1000 \ 256)
                bytEvents(2) = CByte(1000 Mod 256)
        End Select
        If intClockAddress >= 0 Then
            bytEeprom(intClockAddress) = CByte(dateNow.Minute)
            bytEeprom(intClockAddress + 1) = CByte(dateNow.Hour)
            bytEeprom(intClockAddress + 2) = CByte(dateNow.Day)
            bytEeprom(intClockAddress + 3) = CByte(dateNow.Month)
            bytEeprom(intClockAddress + 4) = CByte(dateNow.Year - 2000)
        End If
    End Sub

    Private Sub ReadPort()
        Dim bytBuffer(255) As Byte
        Try
            Do
                Dim intCount As Integer = stmIn.Read(bytBuffer, 0, bytBuffer.Length)
                If intCount > 0 Then
                    Dim bytChunk(intCount - 1) As Byte
                    Array.Copy(bytBuffer, bytChunk, intCount)
                    Chunks.Add(bytChunk)
                Else
                    Thread.Sleep(50)
                End If
            Loop
        Catch ex As IOException
            Console.WriteLine("Port closed: " & ex.Message)
            Environment.Exit(1)
        End Try
    End Sub

    Private Sub Send(ByVal bytData() As Byte)
        stmOut.Write(bytData, 0, bytData.Length)
        stmOut.Flush()
    End Sub

#Region "Modem"

    ''' <summary>
    ''' Command state: lines end with CR; "+++" (sent with no CR) is answered OK as ModemComms's
    ''' escape steps expect, in command state too.
    ''' </summary>
    Private Sub ModemReceived(ByVal bytChunk() As Byte)
        For i As Integer = 0 To bytChunk.Length - 1
            If blnConnected Then
                ' Bytes after the command that connected are packet data.
                Dim bytRest(bytChunk.Length - i - 1) As Byte
                Array.Copy(bytChunk, i, bytRest, 0, bytRest.Length)
                PacketReceived(bytRest)
                Exit Sub
            End If
            Dim chrByte As Char = ChrW(bytChunk(i))
            If chrByte = ControlChars.Cr OrElse chrByte = ControlChars.Lf Then
                Dim strLine As String = strModemText.Trim()
                strModemText = ""
                If strLine <> "" Then ModemCommand(strLine)
            Else
                strModemText &= chrByte
                If strModemText.EndsWith("+++") Then
                    strModemText = strModemText.Substring(0, strModemText.Length - 3)
                    Console.WriteLine("<- +++")
                    ModemReply("OK")
                End If
            End If
        Next
    End Sub

    Private Sub ModemCommand(ByVal strLine As String)
        Dim strCommand As String = strLine.ToUpperInvariant().Replace(" ", "")

        Console.WriteLine("<- " & strLine)
        If Not strCommand.StartsWith("AT") Then
            ModemReply("ERROR")
        ElseIf strCommand.StartsWith("ATD") Then
            If blnFaxDefeat AndAlso Date.Now > dateFirstCall.AddSeconds(FAX_DEFEAT_WINDOW_SECONDS) Then
                dateFirstCall = Date.Now
                Console.WriteLine("   (first call: rings unanswered)")
            Else
                dateFirstCall = Date.MinValue
                Connect()
            End If
        ElseIf strCommand.StartsWith("ATA") Then
            If blnRinging Then
                Connect()
            Else
                ModemReply("NO CARRIER")
            End If
        ElseIf strCommand.StartsWith("ATH") Then
            ModemReply("OK")
            If blnCallbackRequested Then
                ' The panel calls back once the line is free.
                blnCallbackRequested = False
                dateRing = Date.Now.AddSeconds(CALL_BACK_DELAY_SECONDS)
            End If
        Else
            ModemReply("OK")
        End If
    End Sub

    Private Sub Connect()
        blnRinging = False
        ModemReply("CONNECT 9600")
        blnConnected = True
        lstReceived.Clear()
    End Sub

    Private Sub ModemReply(ByVal strReply As String)
        Console.WriteLine("-> " & strReply)
        Send(Encoding.ASCII.GetBytes(ControlChars.CrLf & strReply & ControlChars.CrLf))
    End Sub

#End Region

#Region "Packets"

    ''' <summary>
    ''' Frames start with 2; bytes before a start byte are dropped (in modem mode a "+++" among them
    ''' goes back to command state). A frame whose CRC over all its bytes is not 0 is dropped, and the
    ''' search goes on from the next byte.
    ''' </summary>
    Private Sub PacketReceived(ByVal bytChunk() As Byte)
        lstReceived.AddRange(bytChunk)
        Do
            Dim intStart As Integer = lstReceived.IndexOf(START_BYTE)
            Dim intSkipped As Integer = If(intStart < 0, lstReceived.Count, intStart)
            If blnModem AndAlso Encoding.ASCII.GetString(lstReceived.ToArray(), 0, intSkipped).Contains("+++") Then
                Console.WriteLine("<- +++")
                lstReceived.Clear()
                blnConnected = False
                ModemReply("OK")
                Exit Do
            End If
            If intStart < 0 Then
                lstReceived.Clear()
                Exit Do
            End If
            lstReceived.RemoveRange(0, intStart)
            If lstReceived.Count < 2 Then Exit Do
            Dim intSize As Integer = (lstReceived(1) And &H7F) + 5
            If lstReceived.Count < intSize Then Exit Do
            Dim bytFrame() As Byte = lstReceived.GetRange(0, intSize).ToArray()
            If Crc(bytFrame, intSize) <> 0 Then
                Console.WriteLine("<- bad CRC, dropped: " & HexText(bytFrame))
                lstReceived.RemoveAt(0)
            Else
                lstReceived.RemoveRange(0, intSize)
                Answer(bytFrame)
            End If
        Loop
    End Sub

    ''' <summary>
    ''' Replies carry the sequence bit of the request, as pageUDLoad checks (PacketValid).
    ''' </summary>
    Private Sub Answer(ByVal bytFrame() As Byte)
        Dim intSequence As Integer = bytFrame(1) \ 128
        Dim intLength As Integer = bytFrame(1) And &H7F
        Dim bytCommand As Byte = bytFrame(2)
        Dim intAddress, intCount As Integer
        Dim bytMemory() As Byte

        Console.WriteLine("<- " & Describe(bytFrame))
        If intLength >= 3 Then
            intAddress = bytFrame(3) * 256 + bytFrame(4)
            intCount = bytFrame(5)
        End If

        Select Case bytCommand
            Case CMD_REQUEST_IDENTITY
                SendFrame(intSequence, CMD_SEND_IDENTITY, IdentityPayload())

            Case CMD_VALIDATE, CMD_CALLBACK
                If intLength = 2 AndAlso bytFrame(3) = bytAccount(0) AndAlso bytFrame(4) = bytAccount(1) Then
                    blnCallbackRequested = (bytCommand = CMD_CALLBACK)
                    SendFrame(intSequence, CMD_ACK, {})
                Else
                    SendFrame(intSequence, CMD_NAK, {})
                End If

            Case CMD_REQUEST_EEPROM_DATA, CMD_REQUEST_EVENTS_DATA
                ' EepromData / EventsData: address high, low, length, data.
                bytMemory = If(bytCommand = CMD_REQUEST_EEPROM_DATA, bytEeprom, bytEvents)
                If intLength <> 3 OrElse intCount > MAX_DATA_LENGTH OrElse intAddress + intCount > bytMemory.Length Then
                    SendFrame(intSequence, CMD_NAK, {})
                Else
                    Dim bytPayload(intCount + 2) As Byte
                    Array.Copy(bytFrame, 3, bytPayload, 0, 3)
                    Array.Copy(bytMemory, intAddress, bytPayload, 3, intCount)
                    SendFrame(intSequence, CByte(bytCommand + 1), bytPayload)
                End If

            Case CMD_EEPROM_DATA
                If intLength < 3 OrElse intCount <> intLength - 3 OrElse intAddress + intCount > bytEeprom.Length Then
                    SendFrame(intSequence, CMD_NAK, {})
                Else
                    Array.Copy(bytFrame, 6, bytEeprom, intAddress, intCount)
                    If blnSaveOnWrite Then SaveImage()
                    SendFrame(intSequence, CMD_ACK, {})
                End If

            Case CMD_SAVE_EEPROM
                SaveImage()
                Console.WriteLine("   (saved {0})", strImage)
                SendFrame(intSequence, CMD_ACK, {})

            Case CMD_HANG_UP
                SendFrame(intSequence, CMD_ACK, {})
                If blnModem Then
                    ' The panel hangs up: the modem loses the carrier and is back in command state.
                    blnConnected = False
                    ModemReply("NO CARRIER")
                End If

            Case CMD_ACK, CMD_NAK

            Case Else
                ' As PacketCommandsResponse: every other command expects Ack.
                SendFrame(intSequence, CMD_ACK, {})
        End Select
    End Sub

    ''' <summary>
    ''' Panel type (the ProductModels number), version in BCD (5.5 -> &amp;H55, 10.0 -> &amp;HA0) and,
    ''' unless --db none, the panel database version that CheckDatabaseVersion compares.
    ''' </summary>
    Private Function IdentityPayload() As Byte()
        Dim bytVersion As Byte = CByte((intVersion \ 10) * 16 + intVersion Mod 10)
        If intDatabaseMSB < 0 Then Return {CByte(intModel), bytVersion}
        Return {CByte(intModel), bytVersion, CByte(intDatabaseMSB), CByte(intDatabaseLSB)}
    End Function

    Private Sub SendFrame(ByVal intSequence As Integer, ByVal bytCommand As Byte, ByVal bytPayload() As Byte)
        Dim bytFrame(bytPayload.Length + 4) As Byte
        bytFrame(0) = START_BYTE
        bytFrame(1) = CByte(bytPayload.Length + intSequence * 128)
        bytFrame(2) = bytCommand
        bytPayload.CopyTo(bytFrame, 3)
        Dim intCrc As Integer = Crc(bytFrame, bytPayload.Length + 3)
        bytFrame(bytPayload.Length + 3) = CByte(intCrc And &HFF)
        bytFrame(bytPayload.Length + 4) = CByte(intCrc >> 8)
        Send(bytFrame)
        Console.WriteLine("-> " & Describe(bytFrame))
    End Sub

    ''' <summary>
    ''' CRC-16, reflected polynomial &amp;H8408, start 0, no final XOR, low bit first.
    ''' </summary>
    Private Function Crc(ByVal bytData() As Byte, ByVal intCount As Integer) As Integer
        Dim intCrc As Integer = 0
        For i As Integer = 0 To intCount - 1
            intCrc = intCrc Xor bytData(i)
            For intBit As Integer = 1 To 8
                If (intCrc And 1) <> 0 Then
                    intCrc = (intCrc >> 1) Xor &H8408
                Else
                    intCrc >>= 1
                End If
            Next
        Next
        Return intCrc
    End Function

    ''' <summary>
    ''' Account digits as clsPacket.PlaceStringInPacket packs them into two bytes: 0-9 and A-F (also
    ''' - * # for A B C), missing digits as A; an empty account is sent as 00 00.
    ''' </summary>
    Private Function AccountBytes(ByVal strAccount As String) As Byte()
        Dim bytResult(1) As Byte
        If strAccount = "" Then Return bytResult
        For i As Integer = 0 To 3
            Dim intNibble As Integer = 10
            If i < strAccount.Length Then
                Select Case Char.ToUpperInvariant(strAccount(i))
                    Case "-"c : intNibble = 10
                    Case "*"c : intNibble = 11
                    Case "#"c : intNibble = 12
                    Case Else : intNibble = Math.Max(0, "0123456789ABCDEF".IndexOf(Char.ToUpperInvariant(strAccount(i))))
                End Select
            End If
            bytResult(i \ 2) = CByte(bytResult(i \ 2) Or intNibble * If(i Mod 2 = 0, 16, 1))
        Next
        Return bytResult
    End Function

    Private Function Describe(ByVal bytFrame() As Byte) As String
        Dim strName As String = Nothing
        Dim strText As String
        Dim intLength As Integer = bytFrame(1) And &H7F

        If Not CommandNames.TryGetValue(bytFrame(2), strName) Then strName = "command " & bytFrame(2).ToString("X2")
        strText = strName & " seq " & (bytFrame(1) \ 128).ToString()
        Select Case bytFrame(2)
            Case CMD_SEND_IDENTITY
                strText &= String.Format(" type {0} version {1:X2}", bytFrame(3), bytFrame(4))
                If intLength >= 4 Then strText &= String.Format(" database {0}.{1}", bytFrame(5), bytFrame(6))
            Case CMD_VALIDATE, CMD_CALLBACK
                strText &= " account " & bytFrame(3).ToString("X2") & bytFrame(4).ToString("X2")
            Case CMD_REQUEST_EEPROM_DATA, CMD_EEPROM_DATA, CMD_REQUEST_EVENTS_DATA, &H25
                If intLength >= 3 Then strText &= String.Format(" address {0} length {1}", bytFrame(3) * 256 + bytFrame(4), bytFrame(5))
        End Select
        Return strText.PadRight(56) & " " & HexText(bytFrame, 16)
    End Function

    Private Function HexText(ByVal bytData() As Byte, Optional ByVal intMaximum As Integer = 64) As String
        Dim strHex As String = BitConverter.ToString(bytData, 0, Math.Min(bytData.Length, intMaximum)).Replace("-", " ")
        Return If(bytData.Length > intMaximum, strHex & " ...", strHex)
    End Function

#End Region

End Module
