' Drives a dial-up modem over a serial port as a finite state machine that sends AT commands and
' sorts the modem's replies to move through initialise, dial, fax-defeat, callback, connected and
' hang-up stages. Control comes in through StartNewConnection or StartNewFunction, through
' ReceiveData when bytes arrive, and through ProcessModemCommandTimeOut or RetrySendCommand when
' the host's timer runs out. Each of these updates ModemFunctionState and usually calls
' SendNewModemFunction, which sends that state's command and then asks the host for the next
' timeout through the setNewTimeOut event. Nothing waits inside the class: the host owns the timer
' and calls back. Text, graphics and state changes leave only as events, while the one-second
' tmrConnect counts elapsed seconds for the connection display.
Option Strict On
Option Explicit On

Imports System.IO.Ports

''' <summary>
''' SerialPort and DebugFile must both be assigned before a connection is started, because every
''' command is written to the port and logged to the debug writer with no checks.
''' </summary>
Friend Class ModemComms

    'Modem Comms finite state machine.
    ' Modem Comms doesn't process any TimOuts synchronously. Instead it sets a
    ' timer and waits for it to expire before loading a new ModemFunction. This will
    ' allow the combined GUI/Comms form to remain responsive without the need for Register Poll
    ' Timers etc.

#Region "Events"
    'Declare Events back to upper level (i.e. GUI / MainForm)
    Event DisplayNewText(ByVal DisplayType As DisplayTypes, ByVal StatusMessage As String)
    ''' <summary>
    ''' Raised only through DisplayGraphics, alongside a status text, so the host can switch the
    ''' connection picture.
    ''' </summary>
    Event DisplayNewGraphics(ByVal ConnectStatusType As ConnectDisplay.ConnectStatusTypes)
    ''' <summary>
    ''' Asks the host to arm its timer for the given number of milliseconds. Zero is sent where the
    ''' next step is left to a modem reply or to the user, for example on connect or in manual fax
    ''' defeat. ProcessModemCommandTimeOut and RetrySendCommand are the public methods that act on
    ''' an expired timeout.
    ''' </summary>
    Event setNewTimeOut(ByVal TimeOutTime As Integer)
    ''' <summary>
    ''' Tells the host about milestones such as connected, call finished, or a fax-defeat step now
    ''' waiting for user input.
    ''' </summary>
    Event NewModemState(ByVal ModemState As ModemStates)
#End Region

#Region "Connect Timer"
    'Start Connect Timer and use to display time waiting for Connection, Time Connected etc.
    Public WithEvents tmrConnect As System.Windows.Forms.Timer
    ''' <summary>
    ''' Fires once a second, because setConnectionStatus sets Interval to 1000. The counter
    ''' therefore holds whole seconds since the last connection state change, and the display is
    ''' refreshed on every tick.
    ''' </summary>
    Private Sub tmrConnect_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tmrConnect.Tick
        intConnectionTimer = intConnectionTimer + 1
        UpdateConnectDisplay()
    End Sub
#End Region

#Region "Public Enumerators"

    ''' <summary>
    ''' Chooses which display area a DisplayNewText event is meant for.
    ''' </summary>
    Enum DisplayTypes
        CommsStatus
        ConnectStatus
        CommsText
        PercentComplete
    End Enum

    ''' <summary>
    ''' Timeout lengths in milliseconds passed to setTimeOut. For example, ModemDial allows 90 s for
    ''' a CONNECT. PreEscape is the quiet time left on the line before "+++" is sent on a connected
    ''' hang-up.
    ''' </summary>
    Enum ModemTimeOut
        InitHangUp = 2000
        ModemCommand = 4000
        ModemDial = 90000
        FaxDefeatRing = 16000
        FaxDefeatRedial = 10000
        PreEscape = 1600
        CallBackTime = 90000
    End Enum

    ''' <summary>
    ''' The current step of the state machine. ProcessModemResponse, ProcessModemCommandTimeOut,
    ''' SendModemFunction and SendToModemCompleted all branch on it, so a new state must be handled
    ''' in each of them where it applies.
    ''' </summary>
    Enum ModemFunctionStates
        Idle
        InitialiseHangUp
        InitialiseEscape
        SendModemString
        FaxDefeatDial
        FaxDefeatHangUp
        FaxDefeatHangUpRetry
        WaitForFaxDefeatRedial
        Dial
        Connected
        HangUp
        Complete
        ConnectedHangUp
        HangUpEscape
        UserHangup
        WaitForCallBack
        AnswerCallBack
        SendModemStringBeforeAnswerCallBack
        Escape
        NotReady
    End Enum

    ''' <summary>
    ''' States reported to the host through the NewModemState event.
    ''' </summary>
    Enum ModemStates
        NotConnected
        Connected
        FailedToConnect
        FaxDefeatDial
        FaxDefeatHangup
        ManualFaxDefeatDisabled
    End Enum

    ''' <summary>
    ''' Requests the host can make through StartNewFunction.
    ''' </summary>
    Enum ModemCommFunctions
        UserHangup
        ConnectedHangUp
        FaxDeafeatRedial
        WaitForCallBack
    End Enum
#End Region

#Region "Private Enumerators"

    ''' <summary>
    ''' Message keys turned into status text, and sometimes a graphic, by DisplayModemStatus.
    ''' </summary>
    Private Enum StatusTextTypes
        NoDialtone
        ModemNotResponding
        ModemNotRespondingToModemString
        ModemReportedError
        ProductNotCommunicating
        InitialisingCommPort
        InitialisingModem
        NumberBlacklisted
        ModemDialling
        PhoneLineBusy
        ProductNotAnswering
        ProductDidNotAnswer
        HungUpModemWaitForSecondCall
        WaitingForCallback
        AnswerCallback
    End Enum

    ''' <summary>
    ''' Parser states for getModemResponse. Only FindStart makes its loop run again; every other
    ''' state ends the current parse.
    ''' </summary>
    Private Enum MessageStates
        FindStart
        FindEnd
        FoundEnd
        FindNext
        FoundMessage
    End Enum

    ''' <summary>
    ''' Codes the parser gives back. NoResponse means no recognised line was found yet, and
    ''' ReceiveData then leaves the state machine alone.
    ''' </summary>
    Private Enum ModemResponseCode
        Ok = 0
        Connect = 1
        NoCarrier = 3
        CommandError = 4
        NoDialtone = 6
        Busy = 7
        NoAnswer = 8
        Blacklisted = 89
        Ring = 9
        NoResponse = 255
    End Enum

    Private Enum ModemCommands
        SendModemString
        Escape
        HangUp
        InitialiseHangUp
        Dial
        Answer
    End Enum

    ''' <summary>
    ''' Drives the seconds-counting text built by UpdateConnectDisplay.
    ''' </summary>
    Private Enum ConnectionStates
        NotConnected
        WaitingForConnect
        WaitingForRedial
        WaitingForCallback
        Connected
    End Enum

#End Region

#Region "Private Variables"

    Private ModemSerialPort As SerialPort
    Private ModemFunctionState As ModemFunctionStates
    ''' <summary>
    ''' Holds received text across ReceiveData calls until a CR-terminated line is complete.
    ''' SendToModem clears it before each command, so only replies to the latest command are parsed.
    ''' </summary>
    Private strModemRxBuffer As String
    Private swDebugFile As System.IO.StreamWriter
    ''' <summary>
    ''' Counts retries for RetrySendCommand. It is reset to zero only by StartNewFunction.
    ''' </summary>
    Private intRetryCounter As Integer
    ''' <summary>
    ''' Seconds since the last setConnectionStatus call. setManualFaxDefeat uses it to work out how
    ''' much of a fax-defeat wait is left.
    ''' </summary>
    Private intConnectionTimer As Integer
    Private ConnectionState As ConnectionStates
    Private strPhoneNumber As String
    ''' <summary>
    ''' When set, a successful modem string leads to FaxDefeatDial instead of Dial, so the first
    ''' call is dropped after the ring time and the number is dialled again.
    ''' </summary>
    Private blnFaxDefeat As Boolean
    ''' <summary>
    ''' When set, fax-defeat waits get no timeout, and the user ends each stage through
    ''' StartNewFunction(FaxDeafeatRedial).
    ''' </summary>
    Private blnManualFaxDefeat As Boolean

#End Region

#Region "Properties"

    Public Property SerialPort() As SerialPort
        Get
            Return ModemSerialPort
        End Get
        Set(ByVal Value As SerialPort)
            ModemSerialPort = Value
        End Set
    End Property

    Public Property DebugFile() As System.IO.StreamWriter
        Get
            Return swDebugFile
        End Get
        Set(ByVal Value As System.IO.StreamWriter)
            swDebugFile = Value
        End Set
    End Property

    ''' <summary>
    ''' True only in the Connected function state. It turns false as soon as
    ''' StartNewFunction(ConnectedHangUp) is called, before the line has actually dropped.
    ''' </summary>
    Public ReadOnly Property IsConnected() As Boolean
        Get
            If ModemFunctionState = ModemFunctionStates.Connected Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property

    Public Property FaxDefeat() As Boolean
        Get
            Return blnFaxDefeat
        End Get
        Set(ByVal Value As Boolean)
            blnFaxDefeat = Value
        End Set
    End Property

    ''' <summary>
    ''' The setter calls setManualFaxDefeat at once, so switching modes during a dial or a redial
    ''' wait re-arms or cancels the running timeout.
    ''' </summary>
    Public Property ManualFaxDefeat() As Boolean
        Get
            Return blnManualFaxDefeat
        End Get
        Set(ByVal Value As Boolean)
            blnManualFaxDefeat = Value
            setManualFaxDefeat()
        End Set
    End Property

    ''' <summary>
    ''' Read from settings and used as milliseconds, because setManualFaxDefeat subtracts
    ''' intConnectionTimer * 1000 from it.
    ''' </summary>
    Private ReadOnly Property FaxDefeatRingTime() As Integer
        Get
            Return My.Settings.FaxDefeatRingTime
        End Get
    End Property

    Private ReadOnly Property FaxDefeatRedialTime() As Integer
        Get
            Return My.Settings.FaxDefeatRedialTime
        End Get
    End Property

#End Region

#Region "Public Interface Methods"

    ''' <summary>
    ''' The state starts as NotReady, which no response or timeout branch handles. Nothing happens
    ''' until StartNewConnection or StartNewFunction is called. The connect timer is created here
    ''' but only started by setConnectionStatus.
    ''' </summary>
    Public Sub New(ByVal SerialPort As SerialPort)

        Me.ModemSerialPort = SerialPort
        Me.ModemFunctionState = ModemFunctionStates.NotReady
        tmrConnect = New System.Windows.Forms.Timer

    End Sub

    ''' <summary>
    ''' Reacts to a change of ManualFaxDefeat during a call. When turned on in a dial or redial
    ''' wait, it cancels the timeout with 0 and tells the host, so the user decides when to move on.
    ''' When turned off, it re-arms only the time still left.
    ''' </summary>
    Public Sub setManualFaxDefeat()

        If blnManualFaxDefeat = True Then
            Select Case ModemFunctionState
                Case ModemFunctionStates.FaxDefeatDial, ModemFunctionStates.Dial
                    RaiseEvent NewModemState(ModemStates.FaxDefeatDial)
                    setTimeOut(0)
                Case ModemFunctionStates.FaxDefeatHangUp, ModemFunctionStates.FaxDefeatHangUpRetry
                    'Do Nothing
                Case ModemFunctionStates.WaitForFaxDefeatRedial
                    RaiseEvent NewModemState(ModemStates.FaxDefeatHangup)
                    setTimeOut(0)
            End Select
        Else
            Dim intTimeOut As Integer

            RaiseEvent NewModemState(ModemStates.ManualFaxDefeatDisabled)

            Select Case ModemFunctionState
                Case ModemFunctionStates.Dial, ModemFunctionStates.FaxDefeatDial
                    ' Example: a ring time of 16000 ms with 5 s already counted gives 16000 - 5000
                    ' = 11000 ms left. After 20 s the result is -4000, which is raised to 1 so the
                    ' timeout fires almost at once. An exact 0 is passed through unchanged.
                    intTimeOut = FaxDefeatRingTime - (intConnectionTimer * 1000)
                    If intTimeOut < 0 Then
                        intTimeOut = 1
                    End If
                    setTimeOut(intTimeOut)
                Case ModemFunctionStates.WaitForFaxDefeatRedial
                    intTimeOut = FaxDefeatRedialTime - (intConnectionTimer * 1000)
                    If intTimeOut < 0 Then
                        intTimeOut = 1
                    End If
                    setTimeOut(intTimeOut)
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Reads the CTS line, which the modem asserts when it is present and powered. SerialPort
    ''' throws when this is read on a port that is not open.
    ''' </summary>
    Public Function ModemExists() As Boolean

        Return ModemSerialPort.CtsHolding

    End Function

    ''' <summary>
    ''' Stores the number and the fax-defeat choice, then starts the chain with a hang-up to put the
    ''' modem in a known state. The normal path is InitialiseHangUp, then SendModemString on OK or
    ''' NO CARRIER, then Dial or FaxDefeatDial on OK, then Connected on CONNECT.
    ''' </summary>
    Public Sub StartNewConnection(ByVal PhoneNumber As String, ByVal FaxDefeat As Boolean)

        strPhoneNumber = PhoneNumber
        blnFaxDefeat = FaxDefeat
        setConnectionStatus(ConnectionStates.NotConnected)
        DisplayModemStatus(StatusTextTypes.InitialisingModem)
        SendNewModemFunction(ModemFunctionStates.InitialiseHangUp)

    End Sub

    ''' <summary>
    ''' Each request resets the retry counter, so RetrySendCommand again allows 10 attempts for the
    ''' new function.
    ''' </summary>
    Public Sub StartNewFunction(ByVal ModemCommFunction As ModemCommFunctions)

        intRetryCounter = 0

        Select Case ModemCommFunction
            Case ModemCommFunctions.UserHangup
                SendNewModemFunction(ModemFunctionStates.UserHangup)

            Case ModemCommFunctions.ConnectedHangUp
                ' No command is sent yet. The state is set and the line is left quiet for
                ' PreEscape, and when that timeout expires ProcessModemCommandTimeOut moves on to
                ' HangUpEscape ("+++"), then HangUp (ATH0), then Complete.
                ModemFunctionState = ModemFunctionStates.ConnectedHangUp
                setTimeOut(ModemTimeOut.PreEscape)

            Case ModemCommFunctions.FaxDeafeatRedial
                ' A manual redial request during a dial hangs up the first call. While a hang-up
                ' is running it is ignored. While waiting to redial it dials again at once as a
                ' plain Dial.
                Select Case ModemFunctionState
                    Case ModemFunctionStates.FaxDefeatDial, ModemFunctionStates.Dial
                        SendNewModemFunction(ModemFunctionStates.FaxDefeatHangUp)
                    Case ModemFunctionStates.FaxDefeatHangUp, ModemFunctionStates.FaxDefeatHangUpRetry
                        'Do Nothing
                    Case ModemFunctionStates.WaitForFaxDefeatRedial
                        SendNewModemFunction(ModemFunctionStates.Dial)
                End Select

            Case ModemCommFunctions.WaitForCallBack
                DisplayModemStatus(StatusTextTypes.WaitingForCallback)
                ' Nothing is sent. The state waits up to CallBackTime for RING or CONNECT, which
                ' ProcessModemResponse handles.
                ModemFunctionState = ModemFunctionStates.WaitForCallBack
                setTimeOut(ModemTimeOut.CallBackTime)
        End Select
    End Sub

    ''' <summary>
    ''' Bytes are decoded as ASCII and added to the running receive buffer, so a reply split over
    ''' several calls is still put together. Only a recognised result code moves the state machine
    ''' on.
    ''' </summary>
    Public Sub ReceiveData(ByVal ReceiveBuffer() As Byte)


        Dim strBufferToString As New System.Text.ASCIIEncoding
        Dim strTestString As String
        Dim ModemResponse As ModemResponseCode

        strTestString = strBufferToString.GetString(ReceiveBuffer)

        ModemResponse = getModemResponse(strTestString)

        If ModemResponse <> ModemResponseCode.NoResponse Then
            ProcessModemResponse(ModemResponse)
        End If


    End Sub

#End Region

#Region "Private Methods"

#Region "Process Modem Response"
    ''' <summary>
    ''' Moves the state machine on in response to a modem reply. States without a branch here (Idle,
    ''' Connected, ConnectedHangUp, UserHangup, Complete, NotReady and the send-before-answer state)
    ''' ignore every reply. Failure branches set Idle without arming a new timeout, and Idle has no
    ''' timeout branch either, so a timeout still pending does nothing.
    ''' </summary>
    Private Sub ProcessModemResponse(ByVal ModemResponse As ModemResponseCode)

        Select Case ModemFunctionState

            Case ModemFunctionStates.InitialiseHangUp
                Select Case ModemResponse
                    ' Both replies count as a completed hang-up, so the modem string is sent next.
                    ' Any other code stops the sequence.
                    Case ModemResponseCode.Ok, ModemResponseCode.NoCarrier
                        SendNewModemFunction(ModemFunctionStates.SendModemString)
                    Case Else
                        DisplayModemStatus(StatusTextTypes.ModemNotResponding)
                        ModemFunctionState = ModemFunctionStates.Idle
                End Select

            ' An OK to the "+++" escape returns to the hang-up step. The two states keep
            ' alternating on timeouts until the modem answers one of them.
            Case ModemFunctionStates.InitialiseEscape
                Select Case ModemResponse
                    Case ModemResponseCode.Ok
                        SendNewModemFunction(ModemFunctionStates.InitialiseHangUp)
                    Case Else
                        DisplayModemStatus(StatusTextTypes.ModemNotRespondingToModemString)
                        ModemFunctionState = ModemFunctionStates.Idle
                End Select

            Case ModemFunctionStates.SendModemString
                Select Case ModemResponse
                    Case ModemResponseCode.Ok
                        If blnFaxDefeat Then
                            SendNewModemFunction(ModemFunctionStates.FaxDefeatDial)
                        Else
                            SendNewModemFunction(ModemFunctionStates.Dial)
                        End If
                    Case ModemResponseCode.NoCarrier
                        ' A NO CARRIER here resends the modem string instead of failing.
                        SendNewModemFunction(ModemFunctionStates.SendModemString)
                    Case Else
                        DisplayModemStatus(StatusTextTypes.ModemReportedError)
                        ModemFunctionState = ModemFunctionStates.Idle
                End Select

            Case ModemFunctionStates.FaxDefeatDial, ModemFunctionStates.Dial
                Select Case ModemResponse
                    Case ModemResponseCode.Connect
                        SendNewModemFunction(ModemFunctionStates.Connected)
                    ' In FaxDefeatDial a NO CARRIER changes nothing, so the armed ring timeout, or
                    ' the user in manual mode, moves the call on to FaxDefeatHangUp. Only a plain
                    ' Dial treats it as a failed call.
                    Case ModemResponseCode.NoCarrier
                        'No carrier will occur when the A1+ has just hung up as part of a Remote Keypad "Fax Defeat"
                        'so we need to treat it as a time out (i.e. number not busy).
                        If ModemFunctionState = ModemFunctionStates.Dial Then
                            DisplayConnectError(ModemResponse)
                            setConnectionStatus(ConnectionStates.NotConnected)
                            ModemFunctionState = ModemFunctionStates.Idle
                        End If
                    ' Any other code, such as BUSY, NO DIALTONE or ERROR, ends the attempt.
                    ' DisplayConnectError chooses the message and picture.
                    Case Else
                        DisplayConnectError(ModemResponse)
                        setConnectionStatus(ConnectionStates.NotConnected)
                        ModemFunctionState = ModemFunctionStates.Idle
                End Select

            ' A RING is answered with ATA through AnswerCallBack, and a CONNECT arriving directly
            ' is accepted as connected.
            Case ModemFunctionStates.WaitForCallBack
                Select Case ModemResponse
                    Case ModemResponseCode.Connect
                        SendNewModemFunction(ModemFunctionStates.Connected)
                    Case ModemResponseCode.Ring
                        SendNewModemFunction(ModemFunctionStates.AnswerCallBack)
                    Case Else
                        DisplayConnectError(ModemResponse)
                        setConnectionStatus(ConnectionStates.NotConnected)
                        ModemFunctionState = ModemFunctionStates.Idle
                End Select

            Case ModemFunctionStates.AnswerCallBack
                Select Case ModemResponse
                    Case ModemResponseCode.Connect
                        SendNewModemFunction(ModemFunctionStates.Connected)
                    Case Else
                        DisplayConnectError(ModemResponse)
                        setConnectionStatus(ConnectionStates.NotConnected)
                        ModemFunctionState = ModemFunctionStates.Idle
                End Select

            ' An OK to the "+++" sent in FaxDefeatHangUp, or an OK or NO CARRIER to the retry's
            ' ATH0, is taken as the first call being dropped. Other codes are ignored, so the
            ' ModemCommand timeout moves on to FaxDefeatHangUpRetry, which sends ATH0.
            Case ModemFunctionStates.FaxDefeatHangUp, ModemFunctionStates.FaxDefeatHangUpRetry
                Select Case ModemResponse
                    Case ModemResponseCode.Ok, ModemResponseCode.NoCarrier
                        ModemFunctionState = ModemFunctionStates.WaitForFaxDefeatRedial
                        setConnectionStatus(ConnectionStates.WaitingForRedial)
                        DisplayModemStatus(StatusTextTypes.HungUpModemWaitForSecondCall)

                        ' In manual mode no redial timeout is armed, and
                        ' StartNewFunction(FaxDeafeatRedial) starts the second call. Otherwise the
                        ' redial timeout leads ProcessModemCommandTimeOut to send a plain Dial.
                        If blnManualFaxDefeat = True Then
                            RaiseEvent NewModemState(ModemStates.FaxDefeatHangup)
                            setTimeOut(0)
                        Else
                            setTimeOut(FaxDefeatRedialTime)
                        End If
                    Case Else
                        'Do Nothing
                End Select

            ' An OK to "+++" means the modem is back in command mode, so ATH0 follows.
            Case ModemFunctionStates.HangUpEscape
                Select Case ModemResponse
                    Case ModemResponseCode.Ok, ModemResponseCode.NoCarrier
                        SendNewModemFunction(ModemFunctionStates.HangUp)
                    Case Else
                        'Do Nothing
                End Select

            Case ModemFunctionStates.HangUp
                Select Case ModemResponse
                    Case ModemResponseCode.Ok, ModemResponseCode.NoCarrier
                        SendNewModemFunction(ModemFunctionStates.Complete)
                    Case Else
                        'Do Nothing
                End Select

        End Select

    End Sub

    ''' <summary>
    ''' Takes at most one result code out of the accumulated buffer per call. It skips leading
    ''' spaces, CR and LF, takes the text up to the next CR as one line, logs it, and matches it
    ''' against word and numeric codes. A line it doesn't recognise, such as an echoed command, is
    ''' dropped and the search starts again on what remains. Text left after a recognised line stays
    ''' buffered until the next call.
    ''' </summary>
    Private Function getModemResponse(ByVal strDataReceived As String) As ModemResponseCode

        Dim i As Integer
        Dim strBfr As String = ""
        Dim intBfrLen As Integer
        Dim ProcessStatus As MessageStates
        Dim ModemMessage As String = ""
        Dim ModemResponseCode As ModemResponseCode

        Try

            ProcessStatus = MessageStates.FindStart
            ModemResponseCode = ModemResponseCode.NoResponse 'Assume no meaningful response until proved otherwise
            strModemRxBuffer = System.String.Concat(strModemRxBuffer, strDataReceived)

            Do

                If ProcessStatus = MessageStates.FindStart Then
                    strBfr = strModemRxBuffer
                    intBfrLen = strBfr.Length
                    ' Mid is 1-based here, while Substring in the end search below is 0-based.
                    ' Setting i to intBfrLen makes the For loop end after the first match.
                    For i = 1 To intBfrLen
                        'Received charaters may be preceeded by spaces, <CR> & <LF> (0x0D, 0x0A). Find first character.
                        If Mid(strBfr, i, 1) Like "[0-9A-Za-z]" Then
                            'chop all spaces, <CR> & <LF> before start
                            strModemRxBuffer = Mid(strBfr, i)
                            i = intBfrLen
                            ProcessStatus = MessageStates.FindEnd
                            strBfr = ""
                        End If
                    Next
                End If

                If ProcessStatus = MessageStates.FindEnd Then
                    strBfr = strModemRxBuffer
                    intBfrLen = strBfr.Length
                    ' Example: after the start search the buffer "OK\r\n" has a CR at index 2, so
                    ' the message is "OK" and the buffer becomes "\r\n". When no CR has arrived
                    ' yet, the state stays FindEnd, the loop ends with NoResponse, and the partial
                    ' line waits for more data.
                    For i = 1 To intBfrLen - 1
                        If strBfr.Substring(i, 1) = ControlChars.Cr Then
                            ModemMessage = strBfr.Substring(0, i)
                            strModemRxBuffer = strBfr.Substring(i)
                            i = intBfrLen
                            ProcessStatus = MessageStates.FoundEnd
                        End If
                    Next
                Else
                    ' Reached only when the start search found no letter or digit. A buffer
                    ' holding only spaces, CR or LF is thrown away.
                    strModemRxBuffer = ""
                    ProcessStatus = MessageStates.FindNext
                End If

                If ProcessStatus = MessageStates.FoundEnd Then
                    'Display Response Message
                    DisplayText(DisplayTypes.CommsText, System.String.Concat("Receive from Modem: ", ModemMessage & ControlChars.NewLine))

                    'Write comms to Debug file.
                    swDebugFile.WriteLine(System.DateTime.Now.ToString)
                    swDebugFile.WriteLine("Modem Response:")
                    swDebugFile.WriteLine(ModemMessage)
                    swDebugFile.Flush()

                    'Determine Modem Response (may be string or string with Baud Rate depending on modem)
                    Select Case ModemMessage
                        Case "OK", "0"
                            ModemResponseCode = ModemResponseCode.Ok
                        Case "CONNECT", "1", "5", "14", "16", "19", "29"
                            ModemResponseCode = ModemResponseCode.Connect
                        Case "RING", "2"
                            ModemResponseCode = ModemResponseCode.Ring
                        Case "NO CARRIER", "3"
                            ModemResponseCode = ModemResponseCode.NoCarrier
                        Case "ERROR", "4"
                            ModemResponseCode = ModemResponseCode.CommandError
                        Case "NO DIALTONE", "6"
                            ModemResponseCode = ModemResponseCode.NoDialtone
                        Case "BUSY", "7"
                            ModemResponseCode = ModemResponseCode.Busy
                        Case "NO ANSWER", "8"
                            ModemResponseCode = ModemResponseCode.NoAnswer
                        Case "BLACKLISTED", "89", "32"
                            ModemResponseCode = ModemResponseCode.Blacklisted
                        Case Else
                            If ModemMessage Like "CONNECT*" Then
                                ModemResponseCode = ModemResponseCode.Connect
                            End If
                    End Select

                    If ModemResponseCode <> ModemResponseCode.NoResponse Then
                        ProcessStatus = MessageStates.FoundMessage
                    Else
                        ' Example: "ATH0\r\r\nOK\r\n" first gives the echo "ATH0", which is not
                        ' recognised. The rest of the buffer is not empty, so the loop runs again
                        ' and returns Ok.
                        If strModemRxBuffer = "" Then
                            ProcessStatus = MessageStates.FindNext
                        Else
                            ProcessStatus = MessageStates.FindStart
                        End If
                    End If
                End If
            Loop While ProcessStatus = MessageStates.FindStart

        Catch
            'Just drop through on an exception
        End Try

        ' An exception ends parsing and returns the code reached so far, which is NoResponse
        ' unless a line had already been matched.
        Return ModemResponseCode

    End Function
#End Region

    ''' <summary>
    ''' Retries the current step through ProcessModemCommandTimeOut up to 10 times since the last
    ''' StartNewFunction. The 11th call instead reports a failure, matched to the modem-string step
    ''' or to the product, sets Idle and returns False.
    ''' </summary>
    Public Function RetrySendCommand() As Boolean

        If intRetryCounter < 10 Then
            intRetryCounter += 1
            ProcessModemCommandTimeOut()
            Return True
        Else
            If ModemFunctionState = ModemFunctionStates.SendModemString Then
                DisplayModemStatus(StatusTextTypes.ModemNotRespondingToModemString)
            Else
                DisplayModemStatus(StatusTextTypes.ProductNotCommunicating)
            End If

            ModemFunctionState = ModemFunctionStates.Idle
            Return False
        End If

    End Function

    ''' <summary>
    ''' Decides what an expired timeout means for the current state. Send, dial and answer steps
    ''' resend the same command. An expired fax-defeat ring time drops the call, and a finished
    ''' redial wait dials again as a plain Dial. HangUpEscape and HangUp alternate until one
    ''' succeeds. States without a case here, WaitForCallBack included, do nothing.
    ''' </summary>
    Public Sub ProcessModemCommandTimeOut()

        Select Case ModemFunctionState

            Case ModemFunctionStates.InitialiseHangUp
                SendNewModemFunction(ModemFunctionStates.InitialiseEscape)

            Case ModemFunctionStates.InitialiseEscape
                SendNewModemFunction(ModemFunctionStates.InitialiseHangUp)

            Case ModemFunctionStates.SendModemString, ModemFunctionStates.Dial, ModemFunctionStates.AnswerCallBack
                SendModemFunction()

            Case ModemFunctionStates.FaxDefeatDial
                SendNewModemFunction(ModemFunctionStates.FaxDefeatHangUp)

            Case ModemFunctionStates.FaxDefeatHangUp, ModemFunctionStates.FaxDefeatHangUpRetry
                SendNewModemFunction(ModemFunctionStates.FaxDefeatHangUpRetry)

            Case ModemFunctionStates.WaitForFaxDefeatRedial
                SendNewModemFunction(ModemFunctionStates.Dial)

            Case ModemFunctionStates.HangUpEscape
                SendNewModemFunction(ModemFunctionStates.HangUp)

            Case ModemFunctionStates.HangUp
                SendNewModemFunction(ModemFunctionStates.HangUpEscape)

            Case ModemFunctionStates.ConnectedHangUp
                SendNewModemFunction(ModemFunctionStates.HangUpEscape)

        End Select

    End Sub

    ''' <summary>
    ''' The state must be stored before sending, because SendModemFunction and SendToModemCompleted
    ''' both choose their action from ModemFunctionState.
    ''' </summary>
    Private Sub SendNewModemFunction(ByVal NewModemFunctionState As ModemFunctionStates)

        'Send First Command relating to specified new function
        ModemFunctionState = NewModemFunctionState
        SendModemFunction()

    End Sub

    ''' <summary>
    ''' Sends the command that belongs to the current state. Connected and Complete send nothing and
    ''' only update the display and raise NewModemState.
    ''' </summary>
    Private Sub SendModemFunction()

        'Send Modem Command.
        'The subroutine can also be called recursively as the terminator for each modem command
        ' to execute the next command in the list the ModemFunction has.
        'e.g. a standard 3 Second Delay between Modem commands.

        Select Case ModemFunctionState

            Case ModemFunctionStates.InitialiseHangUp
                SendModemCommand(ModemCommands.HangUp)

            Case ModemFunctionStates.InitialiseEscape
                SendModemCommand(ModemCommands.Escape)

            Case ModemFunctionStates.SendModemString, ModemFunctionStates.SendModemStringBeforeAnswerCallBack
                SendModemCommand(ModemCommands.SendModemString)

            Case ModemFunctionStates.FaxDefeatDial, ModemFunctionStates.Dial
                SendModemCommand(ModemCommands.Dial)
                setConnectionStatus(ConnectionStates.WaitingForConnect)

            ' The first fax-defeat hang-up tries "+++" to leave data mode, while the retry state
            ' sends ATH0 directly.
            Case ModemFunctionStates.FaxDefeatHangUp
                SendModemCommand(ModemCommands.Escape)

            Case ModemFunctionStates.AnswerCallBack
                SendModemCommand(ModemCommands.Answer)

            Case ModemFunctionStates.FaxDefeatHangUpRetry
                SendModemCommand(ModemCommands.HangUp)

            Case ModemFunctionStates.HangUp
                SendModemCommand(ModemCommands.HangUp)

            Case ModemFunctionStates.HangUpEscape
                SendModemCommand(ModemCommands.Escape)

            Case ModemFunctionStates.UserHangup
                SendModemCommand(ModemCommands.HangUp)

            Case ModemFunctionStates.Connected
                setConnectionStatus(ConnectionStates.Connected)
                setTimeOut(0)
                RaiseEvent NewModemState(ModemStates.Connected)

            Case ModemFunctionStates.Complete
                setConnectionStatus(ConnectionStates.NotConnected)
                RaiseEvent NewModemState(ModemStates.NotConnected)

        End Select

    End Sub

    ''' <summary>
    ''' Logs a timestamp before the send and the command after it, then flushes so the debug file is
    ''' complete even if the program stops.
    ''' </summary>
    Private Sub SendModemCommand(ByVal ModemCommand As ModemCommands)

        swDebugFile.WriteLine()
        swDebugFile.WriteLine(System.DateTime.Now.ToString)

        Select Case ModemCommand

            Case ModemCommands.SendModemString
                SendToModem(My.Settings.ModemString & ControlChars.Cr & ControlChars.Lf)
                swDebugFile.WriteLine("Transmit to Modem - Modem String")
                swDebugFile.WriteLine(My.Settings.ModemString)

            Case ModemCommands.Escape
                ' The escape is sent without CR/LF because "+++" must stand alone to be recognised
                ' as an escape.
                SendToModem("+++")
                swDebugFile.WriteLine("Transmit to Modem - Return to local command state")
                swDebugFile.WriteLine("+++")

            Case ModemCommands.HangUp
                SendToModem(System.String.Concat("ATH0", ControlChars.Cr, ControlChars.Lf))
                swDebugFile.WriteLine("Transmit to Modem - HANG UP")
                swDebugFile.WriteLine("ATH0")

            Case ModemCommands.InitialiseHangUp
                SendToModem(ControlChars.CrLf & ControlChars.CrLf & "ATH0" & ControlChars.CrLf)
                swDebugFile.WriteLine("Transmit to Modem - HANG UP")
                swDebugFile.WriteLine("ATH0")

            Case ModemCommands.Dial
                DisplayModemStatus(StatusTextTypes.ModemDialling)
                SendToModem(System.String.Concat("AT DT", strPhoneNumber, ControlChars.Cr, ControlChars.Lf))
                swDebugFile.WriteLine("Transmit to Modem - Dial Number")
                swDebugFile.WriteLine(System.String.Concat("AT DT", strPhoneNumber))

            Case ModemCommands.Answer
                SendToModem(System.String.Concat("ATA", ControlChars.Cr, ControlChars.Lf))
                swDebugFile.WriteLine("Transmit to Modem - ANSWER")
                swDebugFile.WriteLine("ATA")
        End Select

        swDebugFile.Flush()

    End Sub

    ''' <summary>
    ''' Echoes the command to the comms display, adding CR/LF for display only if it is missing. It
    ''' then clears the receive buffer, writes to the port, and arms the timeout for the current
    ''' state through SendToModemCompleted.
    ''' </summary>
    Private Sub SendToModem(ByVal strModemCommand As String)

        Dim strTestString As String

        strTestString = ("Transmit to Modem:  " & strModemCommand)
        If Not strTestString.EndsWith(ControlChars.Cr & ControlChars.Lf) Then
            strTestString = System.String.Concat(strTestString, ControlChars.Cr, ControlChars.Lf)
        End If

        'Display Command on Screen
        DisplayText(DisplayTypes.CommsText, strTestString)

        'New Message, so reset ModemRx String
        strModemRxBuffer = ""

        'Send Message
        ModemSerialPort.Write(strModemCommand)

        SendToModemCompleted()

    End Sub

    ''' <summary>
    ''' Picks the timeout that follows a sent command, based on the state that sent it.
    ''' </summary>
    Private Sub SendToModemCompleted()

        'Ensure sufficient time for Modem To execute command
        'then send next command (e.g. for initialisation sequence)

        Select Case ModemFunctionState

            Case ModemFunctionStates.InitialiseHangUp
                setTimeOut(ModemTimeOut.InitHangUp)

            Case ModemFunctionStates.InitialiseEscape
                setTimeOut(ModemTimeOut.ModemCommand)

            Case ModemFunctionStates.SendModemString
                setTimeOut(ModemTimeOut.ModemCommand)

            Case ModemFunctionStates.Dial
                ' With both fax defeat and manual fax defeat set, a plain Dial gets no timeout and
                ' waits for a reply or for the user. Otherwise it allows 90 s for a CONNECT.
                If blnFaxDefeat = True And blnManualFaxDefeat = True Then
                    'we have a fax defeat but no timeout as users manual input decides
                    'when to hang up.
                    RaiseEvent NewModemState(ModemStates.FaxDefeatDial)
                Else
                    setTimeOut(ModemTimeOut.ModemDial)
                End If

            Case ModemFunctionStates.FaxDefeatDial
                If blnManualFaxDefeat = True Then
                    'User Input to hangup therefore complete process
                    RaiseEvent NewModemState(ModemStates.FaxDefeatDial)
                    setTimeOut(0)
                Else
                    ' The ring time is the period the first call is left ringing before
                    ' ProcessModemCommandTimeOut drops it.
                    setTimeOut(FaxDefeatRingTime)
                End If

            Case ModemFunctionStates.FaxDefeatHangUp, ModemFunctionStates.FaxDefeatHangUpRetry
                setTimeOut(ModemTimeOut.ModemCommand)

            Case ModemFunctionStates.Connected
                setTimeOut(0)

            Case ModemFunctionStates.HangUpEscape
                setTimeOut(ModemTimeOut.ModemCommand)

            Case ModemFunctionStates.HangUp
                setTimeOut(ModemTimeOut.ModemCommand)

            Case ModemFunctionStates.AnswerCallBack
                DisplayModemStatus(StatusTextTypes.AnswerCallback)
                ' AnswerCallBack allows CallBackTime for a CONNECT. On a timeout
                ' ProcessModemCommandTimeOut resends ATA.
                setTimeOut(ModemTimeOut.CallBackTime)

            Case ModemFunctionStates.UserHangup
                ' No timeout is armed and no reply is awaited for a user hang-up, since
                ' ProcessModemResponse has no UserHangup branch. The display is switched to not
                ' connected straight away.
                ConnectionState = ConnectionStates.NotConnected
                UpdateConnectDisplay()

        End Select

    End Sub
#End Region

#Region "Connection Status Processing"

    ''' <summary>
    ''' Every state change restarts the seconds count at zero. The one-second timer runs in every
    ''' state except NotConnected, so the display counts up while waiting or connected.
    ''' </summary>
    Private Sub setConnectionStatus(ByVal ConnectStatus As ConnectionStates)

        ConnectionState = ConnectStatus
        intConnectionTimer = 0
        tmrConnect.Stop()
        tmrConnect.Interval = 1000
        If ConnectionState <> ConnectionStates.NotConnected Then
            tmrConnect.Start()
        End If
        UpdateConnectDisplay()

    End Sub

    ''' <summary>
    ''' Builds the connection line from resource keys fetched through LocRM.GetString, plus the
    ''' seconds count. Example: WaitingForConnect after 12 ticks shows " &lt;waiting text&gt; 12
    ''' &lt;seconds text&gt;".
    ''' </summary>
    Private Sub UpdateConnectDisplay()

        Dim strConnectStatus As String

        Select Case ConnectionState
            Case ConnectionStates.NotConnected
                strConnectStatus = " " & LocRM.GetString("NotConnected")
            Case ConnectionStates.WaitingForConnect
                strConnectStatus = " " & LocRM.GetString("WaitingForConnect:") & " " & intConnectionTimer & " " & LocRM.GetString("Seconds")
            Case ConnectionStates.WaitingForRedial
                strConnectStatus = " " & LocRM.GetString("WaitingToRedial:") & " " & intConnectionTimer & " " & LocRM.GetString("Seconds")
            Case ConnectionStates.WaitingForCallback
                strConnectStatus = " " & LocRM.GetString("WaitingForCallback:") & " " & intConnectionTimer & " " & LocRM.GetString("Seconds")
            Case ConnectionStates.Connected
                strConnectStatus = " " & LocRM.GetString("ConnectedFor") & " " & intConnectionTimer & " " & LocRM.GetString("Seconds")
            Case Else
                strConnectStatus = " "
        End Select

        DisplayText(DisplayTypes.ConnectStatus, strConnectStatus)

    End Sub

    ''' <summary>
    ''' No timer is kept here. The host receives the time and arms its own.
    ''' </summary>
    Private Sub setTimeOut(ByVal RetryTime As Integer)
        RaiseEvent setNewTimeOut(RetryTime)
    End Sub

#End Region

#Region "Display Processing"

    ''' <summary>
    ''' Turns a failed connect reply into a status message. Codes without their own case, such as
    ''' NoCarrier, CommandError or Ok, are reported as the product not answering.
    ''' </summary>
    Private Sub DisplayConnectError(ByVal ConnectError As ModemResponseCode)

        Select Case ConnectError
            Case ModemResponseCode.NoDialtone
                DisplayModemStatus(StatusTextTypes.NoDialtone)
            Case ModemResponseCode.Busy
                DisplayModemStatus(StatusTextTypes.PhoneLineBusy)
            Case ModemResponseCode.NoAnswer
                DisplayModemStatus(StatusTextTypes.ProductDidNotAnswer)
            Case ModemResponseCode.Blacklisted
                DisplayModemStatus(StatusTextTypes.NumberBlacklisted)
            Case Else
                DisplayModemStatus(StatusTextTypes.ProductNotAnswering)
        End Select

    End Sub

    ''' <summary>
    ''' Most messages are read from resources by key. Some are literal text, and some also raise a
    ''' picture through DisplayGraphics. A type with no case here, such as InitialisingCommPort,
    ''' sends an empty status text.
    ''' </summary>
    Private Sub DisplayModemStatus(ByVal StatusTextType As StatusTextTypes)

        Dim strStatus As String

        Select Case StatusTextType
            Case StatusTextTypes.NoDialtone
                strStatus = LocRM.GetString("ERROR:NoDialtone")
                DisplayGraphics(ConnectDisplay.ConnectStatusTypes.NoDialtone)
            Case StatusTextTypes.ModemNotResponding
                strStatus = LocRM.GetString("ERROR:ModemNotResponding")
            Case StatusTextTypes.ModemNotRespondingToModemString
                strStatus = LocRM.GetString("ERROR:ModemNotRespondingWhenSendingModemString")
            Case StatusTextTypes.ModemReportedError
                strStatus = LocRM.GetString("ERROR:ModemReportedError")
                DisplayGraphics(ConnectDisplay.ConnectStatusTypes.ModemStringError)
            Case StatusTextTypes.ProductNotCommunicating
                strStatus = LocRM.GetString("ERROR:ProductNotCommunicating")
                DisplayGraphics(ConnectDisplay.ConnectStatusTypes.DeviceNotCommunicating)
            Case StatusTextTypes.InitialisingModem
                strStatus = "Status: Initialising Modem."
                DisplayGraphics(ConnectDisplay.ConnectStatusTypes.ModemConnecting)
            Case StatusTextTypes.NumberBlacklisted
                strStatus = LocRM.GetString("Status:Blacklisted")
            Case StatusTextTypes.ModemDialling
                strStatus = "Status: Modem Dialling"
                DisplayGraphics(ConnectDisplay.ConnectStatusTypes.PhoneOffHook)
            Case StatusTextTypes.PhoneLineBusy
                strStatus = LocRM.GetString("Status:LineBusy")
                DisplayGraphics(ConnectDisplay.ConnectStatusTypes.Busy)
            Case StatusTextTypes.ProductNotAnswering
                strStatus = LocRM.GetString("Status:NotAnswering")
                DisplayGraphics(ConnectDisplay.ConnectStatusTypes.PhoneOnHook)
            Case StatusTextTypes.ProductDidNotAnswer
                strStatus = LocRM.GetString("Status_NoAnswer")
            Case StatusTextTypes.HungUpModemWaitForSecondCall
                strStatus = LocRM.GetString("Status:HungUpWaitingToPerformSecondCall")
                DisplayGraphics(ConnectDisplay.ConnectStatusTypes.PhoneOnHook)
            Case StatusTextTypes.WaitingForCallback
                strStatus = LocRM.GetString("Status:WaitingForCallBack")
            Case StatusTextTypes.AnswerCallback
                strStatus = "Status: Answering call back."
            Case Else
                strStatus = ""
        End Select

        DisplayText(DisplayTypes.CommsStatus, strStatus)

    End Sub

    Private Sub DisplayGraphics(ByVal ConnectStatusType As ConnectDisplay.ConnectStatusTypes)
        RaiseEvent DisplayNewGraphics(ConnectStatusType)
    End Sub

    Private Sub DisplayText(ByVal DisplayType As DisplayTypes, ByVal TextMessage As String)
        RaiseEvent DisplayNewText(DisplayType, TextMessage)
    End Sub

#End Region

End Class
