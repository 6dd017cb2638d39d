' Runs one upload or download session with a product over a serial port, either wired directly or
' through a modem call driven by ModemComms. StartUpDownload opens the port and then either
' requests the product identity at once (direct) or dials and waits for the modem's NewModemState
' event. Each transmission goes through SendPacket, which arms tmrRetry. Bytes passed to
' ReceivedData are assembled into RxPacket, and each valid reply is routed by CommFunctionState to
' a handler that moves the state on and re-arms the timer. The tick then sends the command for the
' current state, so one path both advances the session and retries silent commands. CommsState
' decides whether bytes and ticks go to the modem, to the product exchange or to shutdown in
' UDLEnd.
Imports System.IO
Imports System.Threading 'required to sleep
Imports System.IO.Ports
Imports TalleLix.ModemComms
Imports TalleLix.clsPacket

Public Class pageUDLoad

    ''' <summary>
    ''' Debug log shared with oModem. It is opened in Load and closed by UDLEnd and
    ''' StopTimersCloseDebugFile. StartUpDownload reopens it when its BaseStream reads Nothing after
    ''' such a close.
    ''' </summary>
    Private swDebugFile As StreamWriter
    ''' <summary>
    ''' Current step of the product exchange. SendCommFunctionState picks the packet to send from
    ''' it, SendingPacket picks the display and timeout, and ProcessReceivedPacket picks the handler
    ''' for the reply. The retry tick resends whatever this holds, so changing it before the tick
    ''' changes what is sent next.
    ''' </summary>
    Private Enum CommFunctionStates
        Idle = 0
        RequestIdentity = 1
        VerifyClientCode = 2
        RequestCallback = 3
        RequestEventsTime = 4
        RequestEventsData = 5
        RequestOptionsData = 6
        RequestStatusData = 7
        RequestSaveDataToEeprom = 8
        SendOptionsData = 9
        SendKeypadString = 10
        SendSmartHouseControl = 11
        SendReprogramEnquiry = 12
        SendReprogramRequest = 13
        SendReprogramData = 14
        SendReprogramDataEnd = 15
        ProductHangUp = 16
        Complete = 17
    End Enum

    Private Enum CommsConnectionTypes
        Modem = 0
        DirectConnect = 1
    End Enum

    ''' <summary>
    ''' Decides who owns received bytes and timer ticks. NotConnected sends both to the modem,
    ''' Connected sends them to the packet exchange, and Complete makes the next tick run UDLEnd.
    ''' </summary>
    Private Enum CommsStates
        NotConnected = 0
        Connected = 1
        Complete = 2
    End Enum

    Private Enum ProductCommsStates
        NotConnected = 0
        ReceivedPanelType = 1
        ReceivedValidation = 2
        ReadyForCommFuntion = 3
        Disconnected = 4
    End Enum


    ''' <summary>
    ''' Percentages written straight to ProgressBar1. Data transfers move between two of them
    ''' through cAddressManager.getPercentComplete, for example from Verified (15) up to
    ''' FunctionComplete (95).
    ''' </summary>
    Private Enum ProgressValues
        Start = 0
        Connected = 5
        Validated = 10
        Verified = 15
        ReceivedEventsTime = 20
        SendCompleteSaveData = 90
        FunctionComplete = 95
        Complete = 100
    End Enum

    ''' <summary>
    ''' Each value has one status-bar text in DisplayProductCommsStatus.
    ''' </summary>
    Private Enum StatusTypes
        ProductNotCommunicating
        InitialisingCommPort
        ConnectingToPanel
        CheckingPanelType
        RequestingPanelToCallback
        WaitingForCallback
        ConnectedVerifyingClientCode
        VerifyingClientCode
        ReceivingDataFromPanel
        ReceivingDataFromPanelComplete
        ReceivingEventsFromPanel
        ReceivingStatusDataFromProduct
        SendingDataToPanel
        SendingDataToPanelSave
        SendingSmartHouseControlCommand
        HangUpPanel
        Complete
    End Enum

    ''' <summary>
    ''' UpDownLoadStatus carries the modem's connect-status text. UpDownLoadComplete(True) reports a
    ''' finished function with the modem call still up; False reports a session closed by UDLEnd.
    ''' </summary>
    Public Event UpDownLoadStatus(ByVal ConnectionStatus As String)
    Public Event UpDownLoadComplete(ByVal blnConnected As Boolean)

    ''' <summary>
    ''' All times are milliseconds for tmrRetry. StartUpDownload selects the modem gap and retry
    ''' (1200 and 4000) or the direct-connect pair (100 and 400).
    ''' </summary>
    Private Const ModemCommsReceiveTransmitGap As Integer = 1200 'wait time before sending next comm command to product
    Private Const DefaultDirectConnectReceiveTransmitGap As Integer = 100
    Private Const ModemCommsRetryTime As Integer = 4000   'time should be double the delay to send each character
    Private Const DIRECT_CONNECT_RETRY_TIME As Integer = 400

    Private strFilePath As String
    Private strModemRxBuffer As String
    Private intConnectionTimer As Integer
    Private intConnectionStatus As Integer
    ''' <summary>
    ''' Alternates between 0 and 1. It goes into each outgoing packet and is passed to PacketValid
    ''' for each reply. UpdateSequenceNumber flips it after every valid reply, and each new modem
    ''' call resets it to 0.
    ''' </summary>
    Private intSequenceNumber As Integer
    ''' <summary>
    ''' Timeout for identity, verify and smart house replies: 400 for direct connect, 4000 for
    ''' modem.
    ''' </summary>
    Private intRetryTime As Integer 'wait before sending comm command
    ''' <summary>
    ''' Pause between a valid reply and the next command. Handlers pass it to setTimeOut so that the
    ''' following tick sends the next state's command.
    ''' </summary>
    Private intReceiveTransmitGap As Integer
    ''' <summary>
    ''' Number of sends since the last valid reply. Each tick-driven send adds one and each good
    ''' reply clears it; at 10, RetryProductCommand stops sending.
    ''' </summary>
    Private intRetryErrorCount As Integer
    ''' <summary>
    ''' Set when the product acknowledges a callback request, so the disconnect that follows starts
    ''' waiting for the call instead of ending the session. Cleared when that call connects.
    ''' </summary>
    Private blnWaitForCallBack As Boolean
    ''' <summary>
    ''' Rebuilt by UpDownloadReset for each transfer. It supplies each packet's start address and
    ''' length and reports through IsComplete when all address ranges are done.
    ''' </summary>
    Private cAddressManager As clsAddressManager
    Private oProduct As ILorroTix
    ''' <summary>
    ''' Reply being assembled from received bytes. SendPacket clears it, ReceivedData creates it on
    ''' the first chunk and drops it after a valid packet. A non-Nothing value at a retry tick
    ''' therefore means a partial or invalid reply.
    ''' </summary>
    Private RxPacket As clsPacket
    Private SerialPort1 As SerialPort

    ''' <summary>
    ''' Created on the first modem session and reused by later ones. Its events drive setTimeOut,
    ''' ProcessNewModemState and the display handlers.
    ''' </summary>
    Private WithEvents oModem As ModemComms

    Private CommsState As CommsStates
    Private CommFunctionState As CommFunctionStates
    ''' <summary>
    ''' Whole data image for the current transfer. For downloads it holds the bytes to send; for
    ''' uploads it is a buffer of EndAddress+1 bytes that StoreData fills block by block.
    ''' </summary>
    Private bytProductData() As Byte
    Private ProductDataType As LorroTix.ProductDataTypes


    ''' <summary>
    ''' Must be called before StartUpDownload, because oProduct supplies the account number, address
    ''' blocks, commands and data for every transfer.
    ''' </summary>
    Friend Sub setProduct(ByRef Product As ILorroTix)
        oProduct = Product
    End Sub

    Friend ReadOnly Property Product() As ILorroTix
        Get
            Return oProduct
        End Get
    End Property

    ''' <summary>
    ''' The log must exist before StartUpDownload runs, because that method reads
    ''' swDebugFile.BaseStream, which fails on a Nothing writer.
    ''' </summary>
    Private Sub pageUDLoad_Load(sender As Object, e As EventArgs) Handles Me.Load
        swDebugFile = New StreamWriter(DebugFileName, True) 'create debug file if it doesn't exist - or open, and append
    End Sub

    '----------------------------------------------------------------
    'Public Sub
    'Processes:   Starts up download routine
    'Tasks: initialises variables for upload,
    'Parameters:
    'Returns: none
    '----------------------------------------------------------------
    Public Sub StartUpDownload(ByVal CommsSerialPort As SerialPort, ByVal UpDownloadFunction As clsCustomer.TalleLixFunctions)
        ' Lets pending UI messages run before the blocking port work below.
        Application.DoEvents()
        ' A closed StreamWriter returns Nothing from BaseStream, which is how a log closed by
        ' UDLEnd is detected here.
        If swDebugFile.BaseStream Is Nothing Then
            swDebugFile = New StreamWriter(DebugFileName, True) 'reopen debug file closed at end of previous session
            If oModem IsNot Nothing Then oModem.DebugFile = swDebugFile
        End If
        ' The function is kept on cCustomer because CommenceTalleLixFunction and the reply
        ' handlers read it from there rather than from a parameter.
        cCustomer.UDLFunction = UpDownloadFunction 'determine what function is required 
        ' A modem session left connected by CompleteCommsFunction skips port setup and dialling
        ' and starts the new function at once; the port argument is then not used.
        If CommsState = CommsStates.Connected Then
            'if already connected to product then send comms function command
            CommenceTalleLixFunction(0)
        Else
            ' On its first session, oModem is built from this same port object, so packets and
            ' modem commands share one port.
            SerialPort1 = CommsSerialPort 'set serial port to be used
            UpdateProgressDisplay(ProgressValues.Start)


            DisplayProductCommsStatus(StatusTypes.InitialisingCommPort)
            Try
                'ensure comms port is closed
                If SerialPort1.IsOpen Then
                    SerialPort1.RtsEnable = False
                    SerialPort1.DtrEnable = False

                    SerialPort1.Close()
                    Application.DoEvents()

                    System.Threading.Thread.Sleep(200)  'allow modem to hangup
                End If

                'setup comports
                If SerialPort1.IsOpen = False Then
                    ' The port name comes from saved settings, not from any name already set on
                    ' the passed port.
                    SerialPort1.PortName = My.Settings.SerialPort
                    SerialPort1.DataBits = 8
                    SerialPort1.Parity = System.IO.Ports.Parity.None
                    SerialPort1.StopBits = System.IO.Ports.StopBits.One
                    SerialPort1.BaudRate = cCustomer.CommsBaudRate

                    SerialPort1.Open()

                    SerialPort1.RtsEnable = True
                    SerialPort1.DtrEnable = True
                    SerialPort1.DiscardInBuffer()
                    ' A threshold of 1 raises the port's DataReceived event for every byte, so
                    ' replies arrive in pieces and are assembled by clsPacket.
                    ' Mono's SerialPort has no ReceivedBytesThreshold (frmMain polls the port there).
                    Try : SerialPort1.ReceivedBytesThreshold = 1 : Catch ex As NotImplementedException : End Try
                End If


                ' Only modem sessions create oModem, and one created here is kept for later
                ' sessions.
                If cCustomer.DirectConnect = False Then 'if modem connection then check that modem exists

                    If oModem Is Nothing Then
                        oModem = New ModemComms(CommsSerialPort)
                        oModem.DebugFile = swDebugFile
                    End If
                    ' When no modem answers, CommsState Complete plus a 100 ms timeout makes the
                    ' next tick run UDLEnd. That closes the port and raises
                    ' UpDownLoadComplete(False).
                    If oModem.ModemExists = False Then
                        CommsState = CommsStates.Complete
                        DisplayCommsGraphics(ConnectDisplay.ConnectStatusTypes.ModemNotOperating)
                        Application.DoEvents()
                        MessageBox.Show(LocRM.GetString("ModemNotOperatingCheckModem"), LocRM.GetString("ModemNotOperating"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        setTimeOut(DefaultDirectConnectReceiveTransmitGap)
                        Exit Sub
                    End If
                End If
            Catch ex As Exception
                ' Any port or modem setup error ends the session the same way, through the timer
                ' and UDLEnd.
                MessageBox.Show(ex.Message)

                CommsState = CommsStates.Complete
                setTimeOut(DefaultDirectConnectReceiveTransmitGap) 'close down comms
                Exit Sub
            End Try

            ' Blank lines and a banner separate sessions, because the log is opened in append
            ' mode.
            swDebugFile.WriteLine()


            swDebugFile.WriteLine()
            swDebugFile.WriteLine("===== NEW UP/DOWNLOAD ===")

            ' Direct connect needs no dialling. CommsState goes straight to Connected and the
            ' identity request is sent with no delay, so the product's reply reaches
            ' CheckIdentity.
            If cCustomer.DirectConnect Then
                intRetryTime = DIRECT_CONNECT_RETRY_TIME
                intReceiveTransmitGap = DefaultDirectConnectReceiveTransmitGap

                'start direct connnect session
                DisplayProductCommsStatus(StatusTypes.ConnectingToPanel)
                DisplayProductCommsText(LocRM.GetString("ConnectingToPanel"))
                DisplayCommsGraphics(ConnectDisplay.ConnectStatusTypes.StartDirectConnect)

                'connect to panel
                CommsState = CommsStates.Connected
                InitiateSendCommFunctionState(CommFunctionStates.RequestIdentity, 0)
            Else
                'NOTE: ModemCommsRetryTime must be longer than the time taken to send out an instruction to the product (SendPacket)
                intRetryTime = ModemCommsRetryTime
                ' Modem session: CommsState stays NotConnected, so received bytes and timer ticks
                ' go to oModem until it raises NewModemState Connected, which leads to
                ' NewModemConnection.
                intReceiveTransmitGap = ModemCommsReceiveTransmitGap

                ' The manual fax-defeat controls are shown only for customers with fax defeat set.
                If cCustomer.FaxDefeat Then
                    DisplayManualFaxDefeat()
                End If
                CommsState = CommsStates.NotConnected
                ' The checkbox value is applied before dialling, because StartNewConnection
                ' receives only the number and the fax-defeat flag.
                oModem.ManualFaxDefeat = chkEnableManualFaxDefeat.Checked
                oModem.StartNewConnection(cCustomer.AlarmPhoneNumber, cCustomer.FaxDefeat)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Maps the requested function to ProductDataType. SmartHouseControl has an empty branch and
    ''' HangUp has none, so for both the field keeps its previous value.
    ''' </summary>
    Public Sub setProductDataType(ByVal UpDownloadFunction As clsCustomer.TalleLixFunctions)
        '---------------------------
        ' set product data type
        '---------------------------

        Select Case UpDownloadFunction
            Case clsCustomer.TalleLixFunctions.ReceiveStatusFromProduct
                ProductDataType = LorroTix.ProductDataTypes.ProductStatus
            Case clsCustomer.TalleLixFunctions.ReceiveDataFromProduct, clsCustomer.TalleLixFunctions.SendDataToProduct
                ProductDataType = LorroTix.ProductDataTypes.ProgramOptionsData
            Case clsCustomer.TalleLixFunctions.ReceiveEventsFromProduct
                ProductDataType = LorroTix.ProductDataTypes.EventsHistoryData
            Case clsCustomer.TalleLixFunctions.SendTimeToProduct
                ProductDataType = LorroTix.ProductDataTypes.ProductTime
            Case clsCustomer.TalleLixFunctions.SmartHouseControl
            Case clsCustomer.TalleLixFunctions.SendKeypadStringToProduct
                ProductDataType = LorroTix.ProductDataTypes.KeypadCommand
        End Select
    End Sub


    ''' <summary>
    ''' Starts the chosen function once the product is connected and verified. Each case resets the
    ''' address manager for its transmission type, shows 15% and enters its first state. A delay of
    ''' 0 sends at once; a positive delay sends on the retry tick. The download cases go on only
    ''' when UpDownloadReset found data to send.
    ''' </summary>
    Private Sub CommenceTalleLixFunction(ByVal intTransmitDelay As Integer)
        '----------------------------------------------------
        ' Commence TalleLix function based on default data
        '----------------------------------------------------
        DebugFileCommenceFunction(cCustomer.UDLFunction)

        Select Case cCustomer.UDLFunction
            Case clsCustomer.TalleLixFunctions.ReceiveEventsFromProduct

                'commence receive event data for current code 
                UpdateProgressDisplay(ProgressValues.Verified)
                ' Events are read in two stages: first the events time, then ReceiveEventsTime
                ' resets the manager for the events data itself.
                UpDownloadReset(LorroTix.TransmissionTypes.UploadEventsTime)
                InitiateSendCommFunctionState(CommFunctionStates.RequestEventsTime, intTransmitDelay)

            Case clsCustomer.TalleLixFunctions.ReceiveDataFromProduct

                'commence upload of product data from Product() 
                UpdateProgressDisplay(ProgressValues.Verified)
                UpDownloadReset(LorroTix.TransmissionTypes.Upload)
                InitiateSendCommFunctionState(CommFunctionStates.RequestOptionsData, intTransmitDelay)

            Case clsCustomer.TalleLixFunctions.ReceiveStatusFromProduct

                'commence upload of product data from Product() 
                UpdateProgressDisplay(ProgressValues.Verified)
                UpDownloadReset(LorroTix.TransmissionTypes.UploadPanelStatus)
                InitiateSendCommFunctionState(CommFunctionStates.RequestStatusData, intTransmitDelay)

            Case clsCustomer.TalleLixFunctions.SendDataToProduct
                'commence down of product data from buffer
                UpdateProgressDisplay(ProgressValues.Verified)
                ' UpDownloadReset returns False when the product has no bytes for this download,
                ' and the function then ends through DataEncodingError.
                If UpDownloadReset(LorroTix.TransmissionTypes.Download) Then
                    InitiateSendCommFunctionState(CommFunctionStates.SendOptionsData, intTransmitDelay)
                Else
                    DataEncodingError()
                End If

            Case clsCustomer.TalleLixFunctions.SendTimeToProduct
                'download current time from PC to product
                UpdateProgressDisplay(ProgressValues.Verified)
                If UpDownloadReset(LorroTix.TransmissionTypes.DownloadTime) Then
                    InitiateSendCommFunctionState(CommFunctionStates.SendOptionsData, intTransmitDelay)
                Else
                    DataEncodingError()
                End If

            Case clsCustomer.TalleLixFunctions.SmartHouseControl
                'download Smart House Device info from Smart House Device
                UpdateProgressDisplay(ProgressValues.Verified)
                If UpDownloadReset(LorroTix.TransmissionTypes.SmartHouseControl) Then
                    InitiateSendCommFunctionState(CommFunctionStates.SendSmartHouseControl, intTransmitDelay)
                Else
                    DataEncodingError()
                End If

            Case clsCustomer.TalleLixFunctions.SendKeypadStringToProduct
                'download keypad keys to E50
                UpdateProgressDisplay(ProgressValues.Verified)
                If UpDownloadReset(LorroTix.TransmissionTypes.DownloadKeypadString) Then
                    InitiateSendCommFunctionState(CommFunctionStates.SendKeypadString, intTransmitDelay)
                Else
                    DataEncodingError()
                End If

            ' HangUp sends its command directly rather than through InitiateSendCommFunctionState.
            ' SendingPacket then sets CommsState to NotConnected and tells the modem to hang up.
            Case clsCustomer.TalleLixFunctions.HangUp
                UpdateProgressDisplay(ProgressValues.FunctionComplete)
                btnHangUp.Cursor = Cursors.WaitCursor
                CommFunctionState = CommFunctionStates.ProductHangUp
                SendCommand(PacketCommands.HangUp)

        End Select
    End Sub

    ''' <summary>
    ''' Ends the function 1 ms later through the Complete state. That either closes a direct session
    ''' or reports completion with the modem call left up.
    ''' </summary>
    Private Sub DataEncodingError()
        MessageBox.Show("Problem Encoding Product Data. Cannot send data.", "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        InitiateSendCommFunctionState(CommFunctionStates.Complete, 1)
    End Sub

    ''' <summary>
    ''' A positive delay only arms tmrRetry. The new state's command is then sent when the tick
    ''' calls RetryProductCommand, which counts it as one send. A delay of 0 or less sends
    ''' immediately and adds nothing to the count.
    ''' </summary>
    Private Sub InitiateSendCommFunctionState(ByVal NewCommFunctionState As CommFunctionStates, ByVal TransmitDelay As Integer)
        '----------------------------------------------------------
        'Send current comm state instructions to product
        '----------------------------------------------------------
        CommFunctionState = NewCommFunctionState

        If TransmitDelay > 0 Then
            setTimeOut(TransmitDelay)
        Else
            SendCommFunctionState()
        End If
    End Sub

    ''' <summary>
    ''' Sends the packet for the current state. It serves the first send, each next step and every
    ''' retry alike. Data states use the address manager's current block, so a retry repeats that
    ''' block until a handler records it as accepted.
    ''' </summary>
    Private Sub SendCommFunctionState()
        '----------------------------------------------------------
        'Send current comm state instructions to product
        '----------------------------------------------------------
        Select Case CommFunctionState
            Case CommFunctionStates.RequestIdentity
                SendCommand(PacketCommands.RequestIdentity)
            Case CommFunctionStates.RequestCallback
                RequestCallBack()
            Case CommFunctionStates.VerifyClientCode
                SendVerifyClientCode()

            ' Events commands come from oProduct.getTransmitCommand, while the options and status
            ' requests use fixed PacketCommands values.
            Case CommFunctionStates.RequestEventsTime
                'upload product data from product to PC
                RequestProductData(oProduct.getTransmitCommand(LorroTix.TransmissionTypes.UploadEventsTime))

            Case CommFunctionStates.RequestEventsData
                'upload product data from product to PC
                RequestProductData(oProduct.getTransmitCommand(LorroTix.TransmissionTypes.UploadEvents))

            Case CommFunctionStates.RequestOptionsData
                'upload product data from product to PC
                RequestProductData(PacketCommands.RequestEepromData)

            ' The status upload uses the events-data request command, and ReceiveProductStatusData
            ' expects EventsData replies to match.
            Case CommFunctionStates.RequestStatusData
                'upload product status from product to PC
                RequestProductData(PacketCommands.RequestEventsData)

            Case CommFunctionStates.SendOptionsData
                'download product data from PC to product
                SendProductData(PacketCommands.EepromData)

            Case CommFunctionStates.RequestSaveDataToEeprom
                SendCommand(PacketCommands.SaveEeprom)
            Case CommFunctionStates.SendKeypadString
                SendProductData(PacketCommands.KeypadString)
            Case CommFunctionStates.SendSmartHouseControl
                SendProductData(PacketCommands.SmartHouseControl)
            Case CommFunctionStates.ProductHangUp
                SendCommand(PacketCommands.HangUp)
            ' When the tick reaches Complete, the function is finished instead of a packet being
            ' sent.
            Case CommFunctionStates.Complete
                CompleteCommsFunction()
        End Select
    End Sub

    ''' <summary>
    ''' Direct sessions end at once through UDLEnd. Modem sessions keep CommsState Connected and the
    ''' call up, report True and hide the page, so a later StartUpDownload can carry on over the
    ''' same call.
    ''' </summary>
    Private Sub CompleteCommsFunction()
        '-----------------------------------------------------------------------
        'check if direct connect connection or modem then hangup and complete
        '-----------------------------------------------------------------------
        If cCustomer.DirectConnect Then
            CommsState = CommsStates.Complete
            ProcessCurrentState()
        Else
            'hangup product
            RaiseEvent UpDownLoadComplete(True)
            Me.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The callback and validate packets both carry oProduct.ClientAccountNumber with the current
    ''' sequence number; other commands go through SendCommand with an empty data string.
    ''' </summary>
    Private Sub RequestCallBack()
        '-----------------------------------------------------------
        'Send CallBack insruction
        '-----------------------------------------------------------

        Dim oPacket As New clsPacket
        oPacket.setPacketCommand(intSequenceNumber, PacketCommands.Callback, oProduct.ClientAccountNumber)
        SendPacket(oPacket)
    End Sub

    Private Sub SendVerifyClientCode()
        '-----------------------------------------------------------
        'Send verify client code insruction
        '-----------------------------------------------------------
        Dim oPacket As New clsPacket
        oPacket.setPacketCommand(intSequenceNumber, PacketCommands.Validate, oProduct.ClientAccountNumber)
        SendPacket(oPacket)
    End Sub

    Private Sub SendCommand(ByVal UDLCommand As PacketCommands)
        '-----------------------------------------------------------
        'Send command insruction
        '-----------------------------------------------------------
        Dim oPacket As New clsPacket
        oPacket.setPacketCommand(intSequenceNumber, UDLCommand, "")
        SendPacket(oPacket)
    End Sub

    ''' <summary>
    ''' Takes DataLength bytes from bytProductData starting at cAddressManager.NextStartAddress.
    ''' Only a handler setting PacketLengthSent after an Ack moves the manager on, so a resend
    ''' repeats the same block.
    ''' </summary>
    Private Sub SendProductData(ByVal SendDataCommand As PacketCommands)
        '---------------------------------------------------
        'compile and send the next packet of product data
        '---------------------------------------------------
        Dim TxPacket As New clsPacket
        TxPacket.setPacketData(SendDataCommand, cAddressManager.NextStartAddress, cAddressManager.DataLength, bytProductData, intSequenceNumber)
        SendPacket(TxPacket)
    End Sub

    ''' <summary>
    ''' Requests one block of DataLength bytes at NextStartAddress. The reply handler stores it and
    ''' records the received length before the next request.
    ''' </summary>
    Private Sub RequestProductData(ByVal RequestDataCommand As PacketCommands)
        '---------------------------------------------------
        'compile and send the next packet of product data
        '---------------------------------------------------
        Dim TxPacket As New clsPacket
        TxPacket.setPacketDataRequest(RequestDataCommand, cAddressManager.NextStartAddress, cAddressManager.DataLength, intSequenceNumber)
        SendPacket(TxPacket)
    End Sub

    ''' <summary>
    ''' RxPacket is cleared before writing so that leftover bytes from an earlier reply are not
    ''' joined to the answer to this packet. SendingPacket then arms the timeout for the state.
    ''' </summary>
    Private Sub SendPacket(ByVal PacketToSend As clsPacket)
        '-------------------------------------------
        'send packet
        '-------------------------------------------
        RxPacket = Nothing
        SerialPort1.Write(PacketToSend.Packet, 0, PacketToSend.Packet.Length)

        DebugFileTransmitPacket(PacketToSend)
        SendingPacket()

    End Sub

    ''' <summary>
    ''' Updates the display and arms tmrRetry for the current state. If no valid reply stops the
    ''' timer first, the tick resends the same command. Data states use CalculatePacketRetryTime,
    ''' which grows with block length on modem calls.
    ''' </summary>
    Private Sub SendingPacket()
        '------------------------------------------------
        ' display sending data to panel information
        '------------------------------------------------
        Select Case CommFunctionState
            Case CommFunctionStates.RequestCallback
                DisplayProductCommsStatus(StatusTypes.RequestingPanelToCallback)
                setTimeOut(ModemCommsRetryTime) 'set as the modem must initiate the connection

            Case CommFunctionStates.RequestIdentity
                DisplayProductCommsStatus(StatusTypes.CheckingPanelType)
                DisplayProductCommsText("Transmit to Product:  Request Product Type")
                setTimeOut(intRetryTime)
            Case CommFunctionStates.VerifyClientCode
                ' During a callback session the verify step is not shown as its own status.
                If cCustomer.CallBack = False Then
                    DisplayProductCommsStatus(StatusTypes.VerifyingClientCode)
                    DisplayProductCommsText("Transmit to Product:  Verify Client Code")
                End If
                setTimeOut(intRetryTime)

            ' The events time and events data requests share one status text and one timeout rule.
            Case CommFunctionStates.RequestEventsTime, CommFunctionStates.RequestEventsData
                DisplayProductCommsStatus(StatusTypes.ReceivingEventsFromPanel)
                DisplayProductCommsText("Transmit to Product:  Request Product Events Data")
                setTimeOut(CalculatePacketRetryTime())

            Case CommFunctionStates.RequestOptionsData
                DisplayProductCommsStatus(StatusTypes.ReceivingDataFromPanel)
                DisplayProductCommsText("Transmit to Product:  Request Product Data")
                setTimeOut(CalculatePacketRetryTime())

            Case CommFunctionStates.SendOptionsData
                DisplayProductCommsStatus(StatusTypes.SendingDataToPanel)
                DisplayProductCommsText("Transmit to Product:  Product Data")
                setTimeOut(CalculatePacketRetryTime())

            Case CommFunctionStates.RequestSaveDataToEeprom
                DisplayProductCommsStatus(StatusTypes.SendingDataToPanelSave)
                setTimeOut(CalculatePacketRetryTime())

            Case CommFunctionStates.RequestStatusData
                DisplayProductCommsText("Transmit to Product:  Request Status Data")
                DisplayProductCommsStatus(StatusTypes.ReceivingStatusDataFromProduct)
                setTimeOut(CalculatePacketRetryTime())

            Case CommFunctionStates.SendKeypadString
                DisplayProductCommsStatus(StatusTypes.SendingDataToPanel)
                setTimeOut(CalculatePacketRetryTime())

            Case CommFunctionStates.SendSmartHouseControl
                DisplayProductCommsStatus(StatusTypes.SendingSmartHouseControlCommand)
                setTimeOut(intRetryTime)

            ' No timeout is armed here. CommsState becomes NotConnected, so further bytes and
            ' ticks belong to oModem, which drops the call and reports the result through
            ' NewModemState.
            Case CommFunctionStates.ProductHangUp
                DisplayProductCommsStatus(StatusTypes.HangUpPanel)

                CommsState = CommsStates.NotConnected
                'hangup current modem connection
                oModem.StartNewFunction(ModemComms.ModemCommFunctions.ConnectedHangUp)

            Case CommFunctionStates.SendReprogramEnquiry
            Case CommFunctionStates.SendReprogramRequest
            Case CommFunctionStates.SendReprogramData
            Case CommFunctionStates.SendReprogramDataEnd
        End Select
    End Sub

    ''' <summary>
    ''' Called by the owner with each chunk read from the port, and a chunk may hold only part of a
    ''' packet. Bytes go to oModem unless CommsState is Connected, so during dialling, hang-up and
    ''' callback waiting the modem sees the port's responses.
    ''' </summary>
    Public Sub ReceivedData(ByVal ReceiveBuffer() As Byte)
        '--------------------------------------------------
        'Process received data from serial port
        '--------------------------------------------------
        If CommsState = CommsStates.Connected Then
            Try
                'check that a valid packet has been received
                If RxPacket Is Nothing Then RxPacket = New clsPacket

                ' A complete packet that fails PacketValid stays in RxPacket with the timer still
                ' running. The retry tick then logs it as a receive error and resends.
                If RxPacket.PacketReceived(ReceiveBuffer) Then
                    If RxPacket.PacketValid(intSequenceNumber) Then
                        DebugFileReceivePacket(RxPacket)
                        ProcessReceivedPacket(RxPacket)
                        ' Cleared after processing so the next chunk starts a new packet.
                        RxPacket = Nothing
                    End If
                End If
            Catch ex As Exception
                ' Exceptions from packet parsing or StoreData, such as an Array.Copy past the end
                ' of bytProductData, are shown. The retry timer is restarted if it was stopped,
                ' so it still governs what happens next.
                MessageBox.Show(ex.Message)
                setTimeOutIfDisabled(intReceiveTransmitGap)
            End Try
        Else
            oModem.ReceiveData(ReceiveBuffer)
        End If
    End Sub

    ''' <summary>
    ''' Flips the sequence number and stops the retry timer before dispatching. The handler is
    ''' chosen by CommFunctionState, that is, by what was last sent. A handler that neither re-arms
    ''' the timer nor sends leaves the session waiting.
    ''' </summary>
    Private Sub ProcessReceivedPacket(ByVal ReceivedPacket As clsPacket)
        '-------------------------------------------
        'Process received packet
        'parameters: Rx packet
        '-------------------------------------------

        UpdateSequenceNumber()
        ' A value of 0 stops the timer without restarting it.
        setTimeOut(0)
        Select Case CommFunctionState
            Case CommFunctionStates.RequestCallback
                ResponseToRequestCallBack(ReceivedPacket)
            Case CommFunctionStates.RequestIdentity
                CheckIdentity(ReceivedPacket)
            Case CommFunctionStates.VerifyClientCode
                ResponseToValidate(ReceivedPacket)
            Case CommFunctionStates.RequestEventsTime
                ReceiveEventsTime(ReceivedPacket)
            Case CommFunctionStates.RequestEventsData
                ReceiveEventsData(ReceivedPacket)
            Case CommFunctionStates.RequestOptionsData
                ReceiveProductData(ReceivedPacket)
            Case CommFunctionStates.RequestStatusData
                ReceiveProductStatusData(ReceivedPacket)
            Case CommFunctionStates.SendOptionsData
                ResponseToSendOptionsData(ReceivedPacket)
            Case CommFunctionStates.RequestSaveDataToEeprom
                ResponseToSaveDataToEeprom(ReceivedPacket)
            Case CommFunctionStates.SendKeypadString
                ResponseToKeypadString(ReceivedPacket)
            Case CommFunctionStates.SendSmartHouseControl
                ResponseToSmartHouseControl(ReceivedPacket)
            ' A reply received while still in ProductHangUp clears the count and schedules the
            ' hang-up command after the gap.
            Case CommFunctionStates.ProductHangUp
                intRetryErrorCount = 0
                InitiateSendCommFunctionState(CommFunctionStates.ProductHangUp, intReceiveTransmitGap)
            Case CommFunctionStates.SendReprogramEnquiry
            Case CommFunctionStates.SendReprogramRequest
            Case CommFunctionStates.SendReprogramData
            Case CommFunctionStates.SendReprogramDataEnd
        End Select
    End Sub

    ''' <summary>
    ''' Also handles oModem.setNewTimeOut, so the modem and the product exchange share this single
    ''' timer. Stopping first discards any running countdown, and a value of 0 or less leaves the
    ''' timer stopped. For example, setTimeOut(1) makes ProcessCurrentState run from a tick about 1
    ''' ms later instead of inline.
    ''' </summary>
    Private Sub setTimeOut(ByVal TimeOutTime As Integer) Handles oModem.setNewTimeOut
        '---------------------------------------------------
        'start retry timer - re-send last command if no response
        '---------------------------------------------------
        tmrRetry.Stop()
        If TimeOutTime > 0 Then
            tmrRetry.Interval = TimeOutTime
            tmrRetry.Start()

        End If
    End Sub


    ''' <summary>
    ''' Leaves a countdown that is already running untouched, so a pending tick still fires on time
    ''' instead of being pushed back.
    ''' </summary>
    Private Sub setTimeOutIfDisabled(ByVal TimeOutTime As Integer)
        '---------------------------------------------------
        'set timeout only if currently disabled
        '---------------------------------------------------
        If tmrRetry.Enabled = False Then
            If TimeOutTime > 0 Then
                tmrRetry.Interval = TimeOutTime
                tmrRetry.Start()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears the retry count and stops the timer without arming it again.
    ''' </summary>
    Private Sub ResetRetry()
        '------------------------------------------
        'reset error retry count and stop timer
        '-------------------------------------------
        intRetryErrorCount = 0
        tmrRetry.Stop()
    End Sub

    ''' <summary>
    ''' Stopping first makes each tick one-shot, so whatever runs next must arm the timer again.
    ''' </summary>
    Private Sub tmrRetry_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tmrRetry.Tick
        '------------------------------------------
        'process timer tick event, process state
        '-------------------------------------------
        tmrRetry.Stop()

        ProcessCurrentState()
    End Sub


    Private Sub ProcessCurrentState()
        '------------------------------------------------
        ' Process current comms function state
        '------------------------------------------------
        Select Case CommsState
            Case CommsStates.NotConnected
                RetryConnectionCommand() 'retry connection if modem
            Case CommsStates.Connected
                RetryProductCommand() 'retry instruction if product connected
            Case CommsStates.Complete
                UDLEnd()
        End Select
    End Sub

    ''' <summary>
    ''' Allows ten sends, at counts 0 to 9. Example: after a handler clears the count, the tick
    ''' sends the next command and the count becomes 1. If nine more timeouts pass without a valid
    ''' reply, the count reaches 10, and the next tick shows ProductNotCommunicating and sets Idle
    ''' with no timer. The session then waits for the user. ProcessCurrentState ignores the Boolean
    ''' result.
    ''' </summary>
    Private Function RetryProductCommand() As Boolean
        '------------------------------------------------
        ' Retry the current product function command
        '------------------------------------------------
        Dim Response As Boolean

        If intRetryErrorCount < 10 Then
            ' A reply still present at timeout is partial or invalid. Its raw received bytes are
            ' logged, and it is dropped before the resend.
            If Not RxPacket Is Nothing Then
                DebugFileReceivePacketError(RxPacket)
                RxPacket = Nothing
            End If


            SendCommFunctionState() 'resend last command
            intRetryErrorCount = intRetryErrorCount + 1
            Response = True
        Else
            DisplayProductCommsStatus(StatusTypes.ProductNotCommunicating)
            CommFunctionState = CommFunctionStates.Idle

            Response = False
        End If

        RetryProductCommand = Response
    End Function

    ''' <summary>
    ''' While NotConnected, ticks belong to the modem, and RetrySendCommand decides what to resend.
    ''' </summary>
    Private Function RetryConnectionCommand() As Boolean
        '------------------------------------------------
        ' Retry the current connection
        '------------------------------------------------
        Dim Response As Boolean

        If oModem IsNot Nothing Then

            Response = oModem.RetrySendCommand

        Else
            MessageBox.Show("Comms module error", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Response = False
        End If

        Return Response
    End Function

    ''' <summary>
    ''' On Ack the state becomes ProductHangUp without sending. The tick after the gap sends the
    ''' hang-up, and because blnWaitForCallBack is set, the disconnect that follows starts
    ''' WaitForCallBack in ModemNotConnected. Any other reply leaves RequestCallback, so the tick
    ''' resends the callback request.
    ''' </summary>
    Private Sub ResponseToRequestCallBack(ByVal ReceivedPacket As clsPacket)

        Select Case ReceivedPacket.PacketCommand
            Case PacketCommands.Ack
                intRetryErrorCount = 0
                blnWaitForCallBack = True
                CommFunctionState = CommFunctionStates.ProductHangUp

        End Select

        setTimeOut(intReceiveTransmitGap)
    End Sub

    ''' <summary>
    ''' Handles the identity reply. A matching panel type with an accepted database version leads to
    ''' client-code verification or straight to the function. A mismatch or rejected version ends
    ''' through TalleLixFunctionFailComplete. Any other packet command ends the session with no
    ''' retry.
    ''' </summary>
    Private Sub CheckIdentity(ByVal ReceivedPacket As clsPacket)
        '----------------------------------------------------------------
        ' confirm that the connected product and the stored database profile match
        '
        '----------------------------------------------------------------
        Dim intProductVersion, intProductModel As Integer

        If ReceivedPacket.PacketCommand = PacketCommands.SendIdentity Then
            intRetryErrorCount = 0
            intProductVersion = ReceivedPacket.PanelVersion
            intProductModel = ReceivedPacket.PanelType

            ' PanelVersion is in tenths, so 23 is shown as V2.3.
            DisplayProductCommsText(LocRM.GetString("ReceivePanelType:") & " " & LorroTix.getPanelTypeText(intProductModel) & " V" & (intProductVersion / 10).ToString("F1"))

            ConnectDisplay1.ProductImage = LorroTix.getProductIcon50(intProductModel)
            DisplayCommsGraphics(ConnectDisplay.ConnectStatusTypes.ProductConnected)

            If cCustomer.CheckPanelType(intProductModel, intProductVersion, oProduct) Then
                'correct panel type is connected?
                'check that database version is the same or higher
                UpdateProgressDisplay(ProgressValues.Connected)

                If CheckDatabaseVersion(ReceivedPacket) Then
                    If oProduct.VerifyClientCode Then
                        'if product requires verification of client code then verify account code
                        InitiateSendCommFunctionState(CommFunctionStates.VerifyClientCode, intReceiveTransmitGap)
                    Else
                        'commence tallelix function without verifying product identity
                        CommenceTalleLixFunction(intReceiveTransmitGap)
                    End If
                Else
                    'datbase version of program is lower than the product version
                    TalleLixFunctionFailComplete()
                End If
            Else
                'Panel does not correspond with the database
                If cCustomer.ProductModel = 0 Then
                    ' Shown when cCustomer.ProductModel is 0; any other model gets the mismatch
                    ' message below.
                    MessageBox.Show(Me, LocRM.GetString("ProductNotEnabled"), LocRM.GetString("IncompatibleProduct"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show(Me, LocRM.GetString("ProductNotCorrespondWithDatabase"), LocRM.GetString("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                TalleLixFunctionFailComplete()
            End If
        Else
            'connection problems do not try to reconnect
            DisplayProductCommsStatus(StatusTypes.ProductNotCommunicating)
            MessageBox.Show(LocRM.GetString("ProductNotCommunicating"), LocRM.GetString("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Ends 100 ms later through the Complete state.
            InitiateSendCommFunctionState(CommFunctionStates.Complete, DefaultDirectConnectReceiveTransmitGap)
        End If
    End Sub

    ''' <summary>
    ''' Compares the panel's database version with oProduct's, MSB first. Example: panel 2.0 against
    ''' ours 1.9 fails outright. Panel 1.5 against ours 1.3 asks the user and fails on No. Panel 1.3
    ''' against 1.5, or equal versions, pass. A packet with no database version passes, and each
    ''' rejection writes both versions to the log.
    ''' </summary>
    Private Function CheckDatabaseVersion(ByVal ReceivedPacket As clsPacket) As Boolean
        '------------------------------------------------------------------------------------
        ' check that the database version of our program is higher than the product version
        '------------------------------------------------------------------------------------

        If ReceivedPacket.DataBaseVersionExists = True Then
            'if product database version exists then compare versions
            If ReceivedPacket.DataBaseVersionMSB > oProduct.DatabaseVersionMSB Then
                swDebugFile.WriteLine("Panel Database Version = " & ReceivedPacket.DataBaseVersionMSB.ToString & "." & ReceivedPacket.DataBaseVersionLSB)
                swDebugFile.WriteLine("Tallelix Panel Database Version = " & oProduct.DatabaseVersionMSB.ToString & "." & oProduct.DatabaseVersionLSB)
                MessageBox.Show(My.Application.Info.ProductName & " " & LocRM.GetString("SoftwareMustBeUpdated"), LocRM.GetString("UpdateRequired"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            ElseIf ReceivedPacket.DataBaseVersionMSB = oProduct.DatabaseVersionMSB Then
                If ReceivedPacket.DataBaseVersionLSB > oProduct.DatabaseVersionLSB Then
                    swDebugFile.WriteLine("Panel Database Version = " & ReceivedPacket.DataBaseVersionMSB.ToString & "." & ReceivedPacket.DataBaseVersionLSB)
                    swDebugFile.WriteLine("Tallelix Panel Database Version = " & oProduct.DatabaseVersionMSB.ToString & "." & oProduct.DatabaseVersionLSB)
                    If MessageBox.Show(My.Application.Info.ProductName & " " & LocRM.GetString("CannotUDLoadNewOptions") & " " & My.Application.Info.ProductName & " " & LocRM.GetString("CannotUDLoadNewOptionsContinue"), LocRM.GetString("UpdateRequired"), MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.No Then
                        Return False
                    End If
                End If
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Ack moves on: after a callback the identity is checked next, otherwise the function starts.
    ''' Nak ends the function with a message. Any other command keeps VerifyClientCode, so the tick
    ''' resends the verify packet.
    ''' </summary>
    Private Sub ResponseToValidate(ByVal ReceivedPacket As clsPacket)
        '---------------------------------------------------------------------------------
        ' check whether account number and UDL code is valid
        '---------------------------------------------------------------------------------
        Select Case ReceivedPacket.PacketCommand
            Case PacketCommands.Ack
                intRetryErrorCount = 0
                DisplayProductCommsText("Receive from Product: Client Code Verified")

                'start uploading instruction 
                If cCustomer.CallBack = True Then
                    ' In a callback session the identity has not been checked yet, because
                    ' NewModemConnection went straight to verification on the returned call.
                    InitiateSendCommFunctionState(CommFunctionStates.RequestIdentity, intReceiveTransmitGap)
                Else
                    CommenceTalleLixFunction(intReceiveTransmitGap)
                End If
            Case PacketCommands.Nak
                'client code is invalid
                intRetryErrorCount = 0
                DisplayProductCommsText("Receive from Product: Client Code Invalid")
                MessageBox.Show(LocRM.GetString("ClientAccountNumberIsInvalid"), LocRM.GetString("InvalidClientAccountNumber"), MessageBoxButtons.OK, MessageBoxIcon.Error)

                TalleLixFunctionFailComplete()
            Case Else
                setTimeOut(intReceiveTransmitGap)
        End Select
    End Sub

    ''' <summary>
    ''' Direct sessions show 100% and close through Complete after 100 ms. Modem sessions show 95%
    ''' and hang up the product after the gap, so the session ends with the modem disconnect.
    ''' </summary>
    Public Sub TalleLixFunctionFailComplete()
        '--------------------------------------------------------------------------------------------
        'TalleLix function was not completed successfully terminate comms function
        'check whether direct connect then hang up and complete or terminate connection via modem
        '---------------------------------------------------------------------------------------
        If cCustomer.DirectConnect Then

            UpdateProgressDisplay(ProgressValues.Complete)
            InitiateSendCommFunctionState(CommFunctionStates.Complete, DefaultDirectConnectReceiveTransmitGap)
        Else

            'terminate modem connection
            UpdateProgressDisplay(ProgressValues.FunctionComplete)
            InitiateSendCommFunctionState(CommFunctionStates.ProductHangUp, intReceiveTransmitGap)

        End If
    End Sub

    ''' <summary>
    ''' Each Ack marks the current block as accepted and moves progress from 15 toward an end value.
    ''' The end is 90 when the product needs a save command, leaving the last step for the save,
    ''' otherwise 95. Only SendDataToProduct asks for the save, so a time download finishes without
    ''' one.
    ''' </summary>
    Private Sub ResponseToSendOptionsData(ByVal ReceivedPacket As clsPacket)
        Dim intPercentComplete As Integer
        '------------------------------------------------------------------------------------
        'confirmation after packet of update data has been received by panel
        '---------------------------------------------------------------------------------
        If oProduct.SendSaveEeprom Then
            intPercentComplete = ProgressValues.SendCompleteSaveData
        Else
            intPercentComplete = ProgressValues.FunctionComplete
        End If

        Select Case ReceivedPacket.PacketCommand
            Case PacketCommands.Ack
                intRetryErrorCount = 0
                CommFunctionState = CommFunctionStates.SendOptionsData 'set current state

                ' Recorded only on Ack, so after any other reply the resend uses the same block.
                cAddressManager.PacketLengthSent = cAddressManager.DataLength

                UpdateProgressDisplay(cAddressManager.getPercentComplete(ProgressValues.Verified, intPercentComplete))

                DisplayProductCommsText("Receive from Product: Product Data Received OK")

                If cAddressManager.IsComplete = True Then
                    'last packet of data sent
                    If oProduct.SendSaveEeprom And cCustomer.UDLFunction = clsCustomer.TalleLixFunctions.SendDataToProduct Then
                        UpdateProgressDisplay(intPercentComplete)
                        InitiateSendCommFunctionState(CommFunctionStates.RequestSaveDataToEeprom, intReceiveTransmitGap)
                    Else
                        If cCustomer.DirectConnect Then
                            UpdateProgressDisplay(ProgressValues.Complete)
                        Else
                            UpdateProgressDisplay(intPercentComplete)
                        End If
                        If cCustomer.UDLFunction = clsCustomer.TalleLixFunctions.SendDataToProduct Then
                            ' UploadCompleted is set only for a full data download; time downloads
                            ' leave it unchanged.
                            oProduct.UploadCompleted = True

                        End If

                        InitiateSendCommFunctionState(CommFunctionStates.Complete, DefaultDirectConnectReceiveTransmitGap)
                    End If
                Else
                    'not all packets have been sent wait for next ack
                    setTimeOut(intReceiveTransmitGap)
                End If

            Case Else
                setTimeOut(intReceiveTransmitGap)
        End Select
    End Sub

    ''' <summary>
    ''' The save Ack finishes the download at 95% on modem or 100% on direct connect. Any other
    ''' reply makes the tick resend the save command.
    ''' </summary>
    Private Sub ResponseToSaveDataToEeprom(ByVal ReceivedPacket As clsPacket)
        Select Case ReceivedPacket.PacketCommand
            Case PacketCommands.Ack
                intRetryErrorCount = 0
                If cCustomer.DirectConnect Then
                    UpdateProgressDisplay(ProgressValues.Complete)
                Else
                    UpdateProgressDisplay(ProgressValues.FunctionComplete)
                End If
                If cCustomer.UDLFunction = clsCustomer.TalleLixFunctions.SendDataToProduct Then
                    oProduct.UploadCompleted = True
                End If
                InitiateSendCommFunctionState(CommFunctionStates.Complete, DefaultDirectConnectReceiveTransmitGap)
            Case Else
                setTimeOut(intReceiveTransmitGap)
        End Select
    End Sub

    ''' <summary>
    ''' Stores each EepromData reply at its own start address, records the received length, then
    ''' checks for completion. A reply with any other command stores nothing, and
    ''' IsReceiveFunctionComplete re-arms the timer so the request is resent.
    ''' </summary>
    Private Sub ReceiveProductData(ByVal ReceivedPacket As clsPacket)
        '----------------------------------------------
        'confirmation after update of options received
        '-----------------------------------------------
        If ReceivedPacket.PacketCommand = PacketCommands.EepromData Then
            DisplayProductCommsText("Receive from Product: Product Data")
            intRetryErrorCount = 0
            StoreData(ReceivedPacket)

            ' The length actually received is recorded, not the DataLength that was asked for.
            cAddressManager.PacketLengthSent = ReceivedPacket.EepromDataLength
            UpdateProgressDisplay(cAddressManager.getPercentComplete(ProgressValues.Verified, ProgressValues.FunctionComplete))
            CommFunctionState = CommFunctionStates.RequestOptionsData
        End If
        IsReceiveFunctionComplete(LorroTix.ProductDataTypes.ProgramOptionsData)
    End Sub

    Private Sub ReceiveProductStatusData(ByVal ReceivedPacket As clsPacket)
        '----------------------------------------------
        'confirmation after update of options received
        '-----------------------------------------------
        If ReceivedPacket.PacketCommand = PacketCommands.EventsData Then
            DisplayProductCommsText("Receive from Product: Product Status Data")
            intRetryErrorCount = 0
            StoreData(ReceivedPacket)

            cAddressManager.PacketLengthSent = ReceivedPacket.EepromDataLength
            UpdateProgressDisplay(cAddressManager.getPercentComplete(ProgressValues.Verified, ProgressValues.FunctionComplete))

            CommFunctionState = CommFunctionStates.RequestStatusData
        End If
        IsReceiveFunctionComplete(LorroTix.ProductDataTypes.ProductStatus)
    End Sub

    ''' <summary>
    ''' The events-time reply goes to oProduct straight from the packet rather than through
    ''' bytProductData. On a match, the manager and buffer are reset for the events data and the
    ''' state moves on, so the tick after the gap requests the first events block. Any other reply
    ''' makes the tick resend the time request.
    ''' </summary>
    Private Sub ReceiveEventsTime(ByVal ReceivedPacket As clsPacket)
        If ReceivedPacket.PacketCommand = oProduct.getReceiveCommand(LorroTix.TransmissionTypes.UploadEventsTime) Then
            DisplayProductCommsText("Receive from Product: Product Events Time")
            intRetryErrorCount = 0

            oProduct.UpdateProductData(cCustomer, LorroTix.ProductDataTypes.EventsTime, ReceivedPacket.EepromData)
            CommFunctionState = CommFunctionStates.RequestEventsData
            UpDownloadReset(LorroTix.TransmissionTypes.UploadEvents)

            UpdateProgressDisplay(ProgressValues.ReceivedEventsTime)
        End If
        setTimeOut(intReceiveTransmitGap)
    End Sub

    Private Sub ReceiveEventsData(ByVal ReceivedPacket As clsPacket)
        If ReceivedPacket.PacketCommand = oProduct.getReceiveCommand(LorroTix.TransmissionTypes.UploadEvents) Then
            DisplayProductCommsText("Receive from Product: Product Events Data")
            intRetryErrorCount = 0
            StoreData(ReceivedPacket)

            cAddressManager.PacketLengthSent = ReceivedPacket.EepromDataLength
            ' Events progress runs from 20, reached after the time reply, up to 95.
            UpdateProgressDisplay(cAddressManager.getPercentComplete(ProgressValues.ReceivedEventsTime, ProgressValues.FunctionComplete))

            CommFunctionState = CommFunctionStates.RequestEventsData
        End If
        IsReceiveFunctionComplete(LorroTix.ProductDataTypes.EventsHistoryData)
    End Sub


    ''' <summary>
    ''' When every block has arrived, the assembled buffer goes to oProduct.UpdateProductData as
    ''' DataType, UploadCompleted is set and the function ends after 100 ms. Modem sessions stop at
    ''' 95% and direct ones show 100%. Otherwise the tick after the gap sends the next request.
    ''' </summary>
    Private Sub IsReceiveFunctionComplete(ByVal DataType As LorroTix.ProductDataTypes)
        '------------------------------------------------------------------------
        'test whether all data has been received, if not then request more data
        '------------------------------------------------------------------------
        If cAddressManager.IsComplete = True Then
            intRetryErrorCount = 0

            UpdateProgressDisplay(ProgressValues.FunctionComplete)
            DisplayProductCommsStatus(ReceiveCompleteStatusType(DataType))

            oProduct.UpdateProductData(cCustomer, DataType, bytProductData)
            If cCustomer.DirectConnect Then
                UpdateProgressDisplay(ProgressValues.Complete)
            End If
            oProduct.UploadCompleted = True
            InitiateSendCommFunctionState(CommFunctionStates.Complete, DefaultDirectConnectReceiveTransmitGap)
        Else
            setTimeOut(intReceiveTransmitGap)
        End If
    End Sub

    ''' <summary>
    ''' Every data type currently maps to ReceivingDataFromPanelComplete.
    ''' </summary>
    Private Function ReceiveCompleteStatusType(ByVal DataType As LorroTix.ProductDataTypes) As StatusTypes
        '--------------------------------------------------------------------------------------------
        ' Data is received from product to PC and function is complete
        ' determine which type of function is being received and the corresponding status to display
        '--------------------------------------------------------------------------------------------
        Dim Response As StatusTypes

        Select Case DataType
            Case LorroTix.ProductDataTypes.ProgramOptionsData
                Response = StatusTypes.ReceivingDataFromPanelComplete
            Case LorroTix.ProductDataTypes.ProductStatus
                Response = StatusTypes.ReceivingDataFromPanelComplete
            Case Else
                Response = StatusTypes.ReceivingDataFromPanelComplete

        End Select
        Return Response
    End Function

    ''' <summary>
    ''' On Ack the function switches to ReceiveStatusFromProduct and the buffer is reset for a
    ''' status upload. The tick after the gap then requests status data, and the session proceeds as
    ''' a status upload ending in IsReceiveFunctionComplete. Progress is set to a fixed 50 here, and
    ''' later status packets recompute it between 15 and 95.
    ''' </summary>
    Private Sub ResponseToKeypadString(ByVal ReceivedPacket As clsPacket)
        '-------------------------------------------------------------------------------
        'Keypad command has been successfully transmitted to the E50
        'Now upload Status from E50 for response data
        '-------------------------------------------------------------------------------
        If ReceivedPacket.PacketCommand = PacketCommands.Ack Then
            intRetryErrorCount = 0

            UpdateProgressDisplay(50)
            cCustomer.UDLFunction = clsCustomer.TalleLixFunctions.ReceiveStatusFromProduct
            CommFunctionState = CommFunctionStates.RequestStatusData
            UpDownloadReset(LorroTix.TransmissionTypes.UploadPanelStatus)

        End If
        setTimeOut(intReceiveTransmitGap)
    End Sub

    ''' <summary>
    ''' Follows the same block-by-block pattern as the options download, but with no save step and a
    ''' fixed end value of 95.
    ''' </summary>
    Private Sub ResponseToSmartHouseControl(ByVal ReceivedPacket As clsPacket)
        '------------------------------------------------------------------------------------
        'confirmation after packet of update Smart House Control Data has been received by panel
        '---------------------------------------------------------------------------------
        If ReceivedPacket.PacketCommand = PacketCommands.Ack Then
            intRetryErrorCount = 0
            CommFunctionState = CommFunctionStates.SendSmartHouseControl 'Update current state

            cAddressManager.PacketLengthSent = cAddressManager.DataLength
            UpdateProgressDisplay(cAddressManager.getPercentComplete(ProgressValues.Verified, ProgressValues.FunctionComplete))

            If cAddressManager.IsComplete = True Then
                If cCustomer.DirectConnect Then
                    UpdateProgressDisplay(ProgressValues.Complete)
                End If

                InitiateSendCommFunctionState(CommFunctionStates.Complete, DefaultDirectConnectReceiveTransmitGap)
            Else
                setTimeOut(intReceiveTransmitGap)
            End If
        Else
            setTimeOut(intReceiveTransmitGap)
        End If
    End Sub


    ''' <summary>
    ''' Starts a transfer with a fresh manager limited to the product's maximum packet data length
    ''' and loaded with its address blocks for the type. Downloads take their bytes from oProduct
    ''' and return False when there are none. Uploads get an empty buffer, because ReDim gives
    ''' indices 0 to EndAddress, so EndAddress 255 means 256 bytes, and they return True. The retry
    ''' count is cleared in every case.
    ''' </summary>
    Private Function UpDownloadReset(ByVal TransmissionType As LorroTix.TransmissionTypes) As Boolean
        Dim blnEventsAvailable As Boolean = True

        cAddressManager = New clsAddressManager(oProduct.MaximumPacketDataLength)
        cAddressManager.UDLAddressRanges = oProduct.getAddressBlocks(cCustomer, TransmissionType)

        Select Case TransmissionType
            Case LorroTix.TransmissionTypes.DownloadTime, LorroTix.TransmissionTypes.Download, LorroTix.TransmissionTypes.DownloadKeypadString, LorroTix.TransmissionTypes.SmartHouseControl
                bytProductData = CType(oProduct.getProductData(cCustomer, LorroTix.getDataType(TransmissionType)), Byte())
                If bytProductData Is Nothing Then blnEventsAvailable = False
            Case Else
                ReDim bytProductData(cAddressManager.EndAddress)
        End Select


        intRetryErrorCount = 0
        Return blnEventsAvailable
    End Function

    ''' <summary>
    ''' Array.Copy throws when the packet's address and length run past the end of bytProductData.
    ''' ReceivedData catches that, shows it and keeps the retry timer running.
    ''' </summary>
    Private Sub StoreData(ByVal ReceivedPacket As clsPacket)
        Array.Copy(ReceivedPacket.EepromData, 0, bytProductData, ReceivedPacket.EepromDataStartAddress, ReceivedPacket.EepromDataLength)
    End Sub

    ''' <summary>
    ''' Direct connect uses a fixed 400 ms. On modem the time grows with block length, using integer
    ''' division: DataLength 32 gives ((32 + 13) \ 3 + 30) × 100 = (15 + 30) × 100 = 4500 ms, and
    ''' DataLength 0 gives (4 + 30) × 100 = 3400 ms.
    ''' </summary>
    Private Function CalculatePacketRetryTime() As Integer
        '----------------------------------------------------------------------------------------------------
        ' determine time available for data to be transmitted and the product to send back a data response
        ' this time is dependant upon the baud rate and size of the data packet
        '----------------------------------------------------------------------------------------------------
        Dim CalculatedTime As Integer

        If cCustomer.DirectConnect Then
            CalculatedTime = DIRECT_CONNECT_RETRY_TIME
        Else
            CalculatedTime = ((cAddressManager.DataLength + 13) \ 3 + 30) * 100

        End If
        Return CalculatedTime
    End Function

    ''' <summary>
    ''' On a live call, if a timeout is already counting, its tick sends the hang-up instead of
    ''' resending the previous command, because SendCommFunctionState reads the new state. With no
    ''' call, a 1 ms tick ends the session through UDLEnd.
    ''' </summary>
    Private Sub btnHangUp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnHangUp.Click
        '-------------------------------------------
        'hangup product (if connected)
        ' set hangup state, if modem not connected then set complete
        ' ProductHangUp routine will handle the hanging up from the perspective of the modem
        '-------------------------------------------
        intRetryErrorCount = 0

        If oModem IsNot Nothing Then
            If oModem.IsConnected Then
                btnHangUp.Cursor = Cursors.WaitCursor
                CommFunctionState = CommFunctionStates.ProductHangUp
                setTimeOutIfDisabled(intReceiveTransmitGap) 'ensure hangup wait time has been set by ProcessReceivedPacket
            Else
                'stop modem timers & close port
                If SerialPort1.IsOpen Then
                    oModem.StartNewFunction(ModemComms.ModemCommFunctions.UserHangup)
                End If
                CommsState = CommsStates.Complete
                setTimeOut(1)
            End If
        Else
            CommsState = CommsStates.Complete
            setTimeOut(1)
        End If


    End Sub

    ''' <summary>
    ''' FailedToConnect has no action in this handler.
    ''' </summary>
    Private Sub ProcessNewModemState(ByVal NewModemState As ModemStates) Handles oModem.NewModemState
        '-------------------------------------------------------------
        ' process modem state change
        '--------------------------------------------------------------
        Select Case NewModemState
            Case ModemStates.Connected
                NewModemConnection()
            Case ModemStates.NotConnected
                ModemNotConnected()
            Case ModemStates.FaxDefeatDial
                DisplayFaxDefeatDial()
            Case ModemStates.FaxDefeatHangup
                DisplayFaxDefeatHangUp()
            Case ModemStates.ManualFaxDefeatDisabled
                DisplayManualFaxDefeatDisabled()
            Case ModemStates.FailedToConnect
        End Select
    End Sub

    ''' <summary>
    ''' Every disconnect resets the hang-up button to Close. After an acknowledged callback request
    ''' the modem is set to wait for the call; otherwise the session is marked Complete and ends on
    ''' a 1 ms tick.
    ''' </summary>
    Private Sub ModemNotConnected()
        '--------------------------------------------------------------
        'connection lost/cancelled by user
        '--------------------------------------------------------------

        btnHangUp.Text = My.Resources.pageUDLoadText.Close
        btnHangUp.Image = Nothing
        DisplayCommsGraphics(ConnectDisplay.ConnectStatusTypes.PhoneOnHook)

        If blnWaitForCallBack Then
            'startup wait for call back routine
            oModem.StartNewFunction(ModemComms.ModemCommFunctions.WaitForCallBack)
        Else
            DisplayProductCommsStatus(StatusTypes.Complete)

            CommsState = CommsStates.Complete
            setTimeOut(1)
        End If
    End Sub

    ''' <summary>
    ''' Resets the sequence number for every new call, including the product's callback. With
    ''' callback, the first call asks for a callback and the returned call goes straight to
    ''' client-code verification; without callback, the identity is requested first. All three start
    ''' sending at once.
    ''' </summary>
    Private Sub NewModemConnection()
        '--------------------------------------------------------
        ' initiate product connection
        '--------------------------------------------------------
        intSequenceNumber = 0


        CommsState = CommsStates.Connected

        UpdateProgressDisplay(ProgressValues.Connected)

        btnHangUp.Text = LocRM.GetString("HangUp")
        btnHangUp.Image = My.Resources.PhoneHangUp

        btnRedial.Visible = False
        picFax.Visible = True

        DisplayCommsGraphics(ConnectDisplay.ConnectStatusTypes.ModemConnected)


        If cCustomer.CallBack Then
            If blnWaitForCallBack = False Then
                'request product to hang up & call back
                InitiateSendCommFunctionState(CommFunctionStates.RequestCallback, 0)
            Else
                'wait for callback
                blnWaitForCallBack = False

                InitiateSendCommFunctionState(CommFunctionStates.VerifyClientCode, 0)

            End If
        Else
            InitiateSendCommFunctionState(CommFunctionStates.RequestIdentity, 0)
        End If
    End Sub


    '------------------------------------------------------------------
    ' manual fax modem defeat
    '------------------------------------------------------------------

    Private Sub chkEnableManualFaxDefeat_CheckedChanged(sender As Object, e As EventArgs) Handles chkEnableManualFaxDefeat.CheckedChanged
        '-----------------------------------------------------------------------------
        'check if fax defeat is checked then then start fax defeat process
        '-----------------------------------------------------------------------------

        My.Settings.EnableManualFaxDefeat = chkEnableManualFaxDefeat.Checked
        ' Saved so that DisplayManualFaxDefeat restores the choice in later sessions.
        My.Settings.Save()

        oModem.ManualFaxDefeat = chkEnableManualFaxDefeat.Checked
    End Sub

    Private Sub btnRedial_Click(sender As Object, e As EventArgs) Handles btnRedial.Click
        '------------------------------------------------
        ' redial
        '------------------------------------------------

        oModem.StartNewFunction(ModemComms.ModemCommFunctions.FaxDeafeatRedial)
    End Sub

    ''' <summary>
    ''' While the fax-defeat dial runs, the redial button offers hang-up instead, and the fax
    ''' picture is hidden.
    ''' </summary>
    Private Sub DisplayFaxDefeatDial()
        '-------------------------------------------------------
        'display fax defeat dial display
        '--------------------------------------------------------

        btnRedial.Text = LocRM.GetString("HangUp")
        btnRedial.Image = My.Resources.PhoneHangUp

        picFax.Visible = False

        btnRedial.Enabled = True
        btnRedial.Visible = True
    End Sub

    Private Sub DisplayFaxDefeatHangUp()
        '-----------------------------------------------------
        ' display fax defeat hangup display
        '------------------------------------------------------

        btnRedial.Text = LocRM.GetString("Redial")
        btnRedial.Image = My.Resources.PhoneRedial

        picFax.Visible = False

        btnRedial.Enabled = True
        btnRedial.Visible = True

    End Sub

    ''' <summary>
    ''' Hides and disables the redial button, clears its text and shows the fax picture again.
    ''' </summary>
    Private Sub DisplayManualFaxDefeatDisabled()
        '----------------------------------------------------
        ' display fax defeat not active
        '----------------------------------------------------

        btnRedial.Visible = False
        btnRedial.Enabled = False
        picFax.Visible = True
        btnRedial.Text = ""

    End Sub


    Private Sub DisplayManualFaxDefeat()
        '----------------------------------------------------------------------
        'set checkbox setting to stored setting & enable the frame
        '----------------------------------------------------------------------

        chkEnableManualFaxDefeat.Checked = My.Settings.EnableManualFaxDefeat
        grpManualFaxDefeat.Visible = True
    End Sub


    ''' <summary>
    ''' Every StatusTypes member has a branch, so Case Else only catches values outside the enum and
    ''' clears the status bar.
    ''' </summary>
    Private Sub DisplayProductCommsStatus(ByVal StatusType As StatusTypes)
        '---------------------------------------------------------------------------------
        ' display current procedure communication status
        '---------------------------------------------------------------------------------
        Dim strStatus As String

        Select Case StatusType
            Case StatusTypes.ProductNotCommunicating
                strStatus = "ERROR: Product not communicating."
                ConnectDisplay1.setStatus(ConnectDisplay.ConnectStatusTypes.DeviceNotCommunicating)

            Case StatusTypes.InitialisingCommPort
                strStatus = LocRM.GetString("Status:InitialisingCommPort")

            Case StatusTypes.ConnectingToPanel
                strStatus = "Status: Connecting to Product."

            Case StatusTypes.CheckingPanelType
                strStatus = LocRM.GetString("Status:ConnectingToPanel")

            Case StatusTypes.RequestingPanelToCallback
                strStatus = LocRM.GetString("Status:ConnectedRequestingCallBack")

            Case StatusTypes.WaitingForCallback
                strStatus = "Status: Waiting for product to call back."

            Case StatusTypes.ConnectedVerifyingClientCode
                strStatus = LocRM.GetString("Status:ConnectedVerifyingClientCode")
            Case StatusTypes.VerifyingClientCode
                strStatus = LocRM.GetString("Status:VerifyingClientCode")
            Case StatusTypes.ReceivingDataFromPanel
                strStatus = LocRM.GetString("Status:UploadingFromPanel")
            Case StatusTypes.ReceivingStatusDataFromProduct
                strStatus = My.Resources.pageUDLoadText.Status_ReceivingStatusDataFromProduct
            Case StatusTypes.ReceivingDataFromPanelComplete
                strStatus = My.Resources.pageUDLoadText.Status_ReceivingDataFromProductComplete
            Case StatusTypes.ReceivingEventsFromPanel
                strStatus = LocRM.GetString("Status:UploadingEventsFromPanel")
            Case StatusTypes.SendingDataToPanel
                strStatus = LocRM.GetString("Status:DownloadingToPanel")
            Case StatusTypes.SendingDataToPanelSave
                strStatus = LocRM.GetString("Status:DownloadingToPanelSavingData")
            Case StatusTypes.SendingSmartHouseControlCommand
                strStatus = LocRM.GetString("Status:SendingSmartHouseControlCommand")
            Case StatusTypes.HangUpPanel
                strStatus = LocRM.GetString("Status:HangUpPanel")
            Case StatusTypes.Complete
                strStatus = LocRM.GetString("Status:COMPLETE")

            Case Else
                strStatus = ""
        End Select

        lblStatusBar.Text = strStatus

    End Sub

    ''' <summary>
    ''' Handles oModem.DisplayNewText: connect status is raised to the owner, comms status goes to
    ''' the status bar, and comms text is filtered into the log box.
    ''' </summary>
    Private Sub DisplayModemText(ByVal DisplayType As ModemComms.DisplayTypes, ByVal DisplayText As String) Handles oModem.DisplayNewText
        '--------------------------------------------------------------------------------
        'display modem status and text
        '----------------------------------------------------------------------------------
        Select Case DisplayType
            Case ModemComms.DisplayTypes.ConnectStatus
                UpdateConnectDisplay(DisplayText)
            Case ModemComms.DisplayTypes.CommsStatus
                lblStatusBar.Text = DisplayText
            Case ModemComms.DisplayTypes.CommsText
                DisplayCommsText(DisplayText)
        End Select

    End Sub

    ''' <summary>
    ''' Handles both this page's graphics calls and oModem.DisplayNewGraphics through the same
    ''' display control.
    ''' </summary>
    Private Sub DisplayCommsGraphics(ByVal ConnectStatusType As ConnectDisplay.ConnectStatusTypes) Handles oModem.DisplayNewGraphics
        '-------------------------------------------------------
        'display modem graphics
        '-------------------------------------------------------
        ConnectDisplay1.setStatus(ConnectStatusType)
    End Sub

    Private Sub UpdateConnectDisplay(ByVal ConnectionText As String)
        '---------------------------------------------------------------------------------------
        'display current connection status
        'raise connection status event with current status
        '---------------------------------------------------------------------------------------
        RaiseEvent UpDownLoadStatus(ConnectionText)
    End Sub

    ''' <summary>
    ''' Each log writer flushes at the end, so every entry is on disk as soon as it is written.
    ''' </summary>
    Private Sub DebugFileCommenceFunction(ByVal UDLFunction As clsCustomer.TalleLixFunctions)
        swDebugFile.WriteLine()
        swDebugFile.WriteLine("----------------------------------------")
        swDebugFile.WriteLine(Date.Now.ToString)
        swDebugFile.WriteLine("COMMENCE NEW " & System.Enum.GetName(GetType(clsCustomer.TalleLixFunctions), UDLFunction))
        swDebugFile.Flush()
    End Sub

    Private Sub DebugFileReceivePacket(ByVal PacketTransmitted As clsPacket)
        swDebugFile.WriteLine()
        swDebugFile.WriteLine(Date.Now.ToString)
        swDebugFile.WriteLine("Receive from panel       " & DebugPacketText(PacketTransmitted))
        swDebugFile.WriteLine(DebugPacketHexText(PacketTransmitted.Packet))
        swDebugFile.Flush()
    End Sub

    ''' <summary>
    ''' Logs the raw received bytes rather than Packet, because the reply never formed a valid
    ''' packet.
    ''' </summary>
    Private Sub DebugFileReceivePacketError(ByVal PacketTransmitted As clsPacket)
        swDebugFile.WriteLine()
        swDebugFile.WriteLine(Date.Now.ToString)
        swDebugFile.WriteLine("Receive from panel       DATA ERROR")
        swDebugFile.WriteLine(DebugPacketHexText(PacketTransmitted.ReceivedData))
        swDebugFile.Flush()
    End Sub

    Private Sub DebugFileTransmitPacket(ByVal PacketTransmitted As clsPacket)
        swDebugFile.WriteLine()
        swDebugFile.WriteLine(Date.Now.ToString)
        swDebugFile.WriteLine("Transmit to panel        " & DebugPacketText(PacketTransmitted))
        swDebugFile.WriteLine(DebugPacketHexText(PacketTransmitted.Packet))
        swDebugFile.Flush()
    End Sub

    ''' <summary>
    ''' Example: bytes 0x02 and 0xAB give "02 AB ", with a trailing space.
    ''' </summary>
    Private Function DebugPacketHexText(ByVal DebugData() As Byte) As String
        Dim strDebugText As String = ""
        For index As Integer = 0 To DebugData.Length - 1
            strDebugText = strDebugText & DebugData(index).ToString("X2") & " "
        Next
        Return strDebugText
    End Function


    ''' <summary>
    ''' Pads the size to 3 and the command text to 18 characters so the log columns line up. Data
    ''' packets add address and length, and identity adds panel and version in tenths. Validate
    ''' shows packet bytes 3 and 4 as hex, so bytes 0x12 and 0x34 appear as 1234.
    ''' </summary>
    Private Function DebugPacketText(ByVal DebugPacket As clsPacket) As String
        Dim strDebugText As String

        strDebugText = "   Packet Size = " & DebugPacket.Packet.Length.ToString.PadRight(3)
        strDebugText = strDebugText & "  - " & DebugPacket.CommandText.PadRight(18)

        Select Case DebugPacket.PacketCommand
            Case PacketCommands.EepromData
                strDebugText = strDebugText & "   Eeprom Address = " & DebugPacket.EepromDataStartAddress.ToString.PadRight(3)
                strDebugText = strDebugText & "   Data Length = " & DebugPacket.EepromDataLength.ToString
            Case PacketCommands.EventsData
                strDebugText = strDebugText & "   Eeprom Address = " & DebugPacket.EepromDataStartAddress.ToString.PadRight(3)
                strDebugText = strDebugText & "   Data Length = " & DebugPacket.EepromDataLength.ToString
            Case PacketCommands.SendIdentity
                strDebugText = strDebugText & "   Panel = " & LorroTix.getPanelTypeText(DebugPacket.PanelType)
                strDebugText = strDebugText & "   Version = " & (DebugPacket.PanelVersion / 10).ToString("f1")
            Case PacketCommands.Validate
                strDebugText = strDebugText & "   Client Code = "
                strDebugText = strDebugText & DebugPacket.Packet(3).ToString("X2")
                strDebugText = strDebugText & DebugPacket.Packet(4).ToString("X2")
        End Select

        DebugPacketText = strDebugText
    End Function

    ''' <summary>
    ''' Any value other than 0 becomes 0, so the number stays at 0 or 1.
    ''' </summary>
    Private Sub UpdateSequenceNumber()
        If intSequenceNumber = 0 Then
            intSequenceNumber = 1
        Else
            intSequenceNumber = 0
        End If
    End Sub

    ''' <summary>
    ''' ProgressBar.Value throws ArgumentOutOfRangeException for a value outside the bar's Minimum
    ''' to Maximum range.
    ''' </summary>
    Private Sub UpdateProgressDisplay(ByVal intPercentComplete As Integer)
        ProgressBar1.Value = intPercentComplete
        lblPercentComplete.Text = intPercentComplete.ToString & "%"
    End Sub


    ''' <summary>
    ''' Keeps only printable ASCII from 32 to 126 plus LF and CR, so modem control bytes are
    ''' dropped: "OK" followed by CR, LF and a NUL appends "OK" with CR and LF.
    ''' </summary>
    Private Sub DisplayCommsText(ByVal strCommsText As String)
        Dim intIndex As Integer
        Dim intAsciiValue As Integer
        Dim strDisplayText As String = ""

        For intIndex = 1 To strCommsText.Length
            intAsciiValue = Asc(Mid(strCommsText, intIndex, 1))
            If (intAsciiValue >= 32 And intAsciiValue <= 126) Or intAsciiValue = 10 Or intAsciiValue = 13 Then
                strDisplayText = strDisplayText & Chr(intAsciiValue)
            End If
        Next
        txtModemComms.AppendText(strDisplayText)
    End Sub

    Private Sub DisplayProductCommsText(ByVal strCommsText As String)
        '-----------------------------------------------------------
        ' display product communication text
        '-----------------------------------------------------------
        txtModemComms.AppendText(strCommsText & vbCrLf)
    End Sub


    ''' <summary>
    ''' Called by the owner when carrier is lost. It acts only while oModem still reports a
    ''' connection, then ends the session through a 1 ms tick and UDLEnd.
    ''' </summary>
    Friend Sub ModemCarrierLost()
        '---------------------------------------------------
        ' carrier lost - no longer connected to product
        '---------------------------------------------------

        If Not oModem Is Nothing Then
            If oModem.IsConnected Then
                MessageBox.Show("Product has been disconnected", "Product Disconnected", MessageBoxButtons.OK, MessageBoxIcon.Error)
                CommsState = CommsStates.Complete
                setTimeOut(1)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Ignored on direct connect or once the session is Complete, so a repeated report shows no
    ''' second message.
    ''' </summary>
    Friend Sub ModemSwitchedOff()
        '-------------------------------------------
        ' modem switched off
        '-------------------------------------------
        If cCustomer.DirectConnect = False And CommsState <> CommsStates.Complete Then
            MessageBox.Show(LocRM.GetString("ModemSwitchedOff"), LocRM.GetString("ModemError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            CommsState = CommsStates.Complete
            setTimeOut(1)
        End If
    End Sub

    ''' <summary>
    ''' Shared end of every session: closes the port, stops the timer, closes the log
    ''' (StartUpDownload reopens it next time) and reports False.
    ''' </summary>
    Private Sub UDLEnd()
        If SerialPort1.IsOpen Then SerialPort1.Close()

        StopTimersCloseDebugFile()
        CommsState = CommsStates.Complete
        RaiseEvent UpDownLoadComplete(False)
    End Sub

    ''' <summary>
    ''' Disabling the timer drops any pending tick, so no retry or UDLEnd runs after this.
    ''' </summary>
    Public Sub StopTimersCloseDebugFile()
        '------------------------------------------------------------------------------------------------------
        'stop retry and check for events timer, called by pc_main, stop even if up/download not in progress
        '------------------------------------------------------------------------------------------------------
        tmrRetry.Enabled = False

        swDebugFile.Close()
    End Sub

    ''' <summary>
    ''' Stops the timer and closes the log when the page is disposed, even if no session is running.
    ''' </summary>
    Private Sub pageUDLoad_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        '----------------------------------------------------
        ' dispose of program shutdown session
        '----------------------------------------------------

        StopTimersCloseDebugFile()
    End Sub
End Class
