Public Class PacketTests

    <Fact>
    Public Sub CommandPacketCarriesLengthSequenceAndValidCrc()
        Dim packet As New clsPacket
        packet.setPacketCommand(1, clsPacket.PacketCommands.Validate, "1234")

        Dim frame() As Byte = packet.Packet
        Assert.Equal(7, frame.Length)
        Assert.Equal(CByte(2), frame(0))
        Assert.Equal(CByte(&H82), frame(1))
        Assert.Equal(CByte(clsPacket.PacketCommands.Validate), frame(2))
        Assert.True(packet.PacketValid(1))
        Assert.False(packet.PacketValid(0))
    End Sub

    ''' <summary>
    ''' The CRC is CRC-16 with the reflected polynomial 8408h, start 0 and no final XOR, stored low
    ''' byte first: RequestIdentity (02 00 03) carries 8723h, and a panel's identity frame carrying
    ''' its CRC so is accepted.
    ''' </summary>
    <Fact>
    Public Sub FrameCarriesTheReflected8408CrcLowByteFirst()
        Dim request As New clsPacket
        request.setPacketCommand(0, clsPacket.PacketCommands.RequestIdentity)
        Dim identity As New clsPacket

        Assert.Equal(New Byte() {2, 0, 3, &H23, &H87}, request.Packet)
        Assert.True(identity.PacketReceived(New Byte() {2, 4, 2, &H1E, &H55, 6, 0, &HF2, &HB2}))
        Assert.True(identity.PacketValid(0))
    End Sub

    ''' <summary>
    ''' A received frame is assembled from pieces up to its length (LEN bits 0-6 plus 5), and bit 7
    ''' of LEN is the sequence it is accepted for: a full 124-byte EEPROM data frame with sequence 1.
    ''' </summary>
    <Fact>
    Public Sub ReceivedFrameEndsAtItsSevenBitLengthAndIsAcceptedForItsSequence()
        Dim frame(131) As Byte
        frame(0) = 2
        frame(1) = &HFF
        frame(2) = clsPacket.PacketCommands.EepromData
        frame(5) = 124
        For i As Integer = 0 To 123
            frame(6 + i) = CByte(i)
        Next
        frame(130) = 11
        frame(131) = 167
        Dim head(4), middle(125) As Byte
        Array.Copy(frame, head, 5)
        Array.Copy(frame, 5, middle, 0, 126)
        Dim packet As New clsPacket

        Assert.False(packet.PacketReceived(head))
        Assert.False(packet.PacketReceived(middle))
        Assert.True(packet.PacketReceived(New Byte() {frame(131)}))
        Assert.Equal(132, packet.Packet.Length)
        Assert.True(packet.PacketValid(1))
        Assert.False(packet.PacketValid(0))
    End Sub

    ''' <summary>A frame with one byte changed on the way fails its CRC and is refused.</summary>
    <Fact>
    Public Sub CorruptedFrameIsRefused()
        Dim packet As New clsPacket

        Assert.True(packet.PacketReceived(New Byte() {2, 4, 2, &H1E, &H56, 6, 0, &HF2, &HB2}))
        Assert.False(packet.PacketValid(0))
    End Sub

    ''' <summary>
    ''' A Nak makes pageUDLoad ask again for the same block; ten asks with no accepted reply end the
    ''' job with "Product not communicating" and nothing more is sent. The test answers on the
    ''' panel's end of the pty pair: its identity, then Nak to every request.
    ''' </summary>
    <Fact>
    Public Sub NakIsAnsweredByTheSameRequestUntilTheRetryLimitEndsTheJob()
        Dim folder As String = TestData.UseFreshDatabase()
        TestData.AddClient("Nak", LorroTix.ProductModels.D8Version4, 55).DirectConnect = True
        Dim requests As New List(Of Integer)
        Dim page As New pageUDLoad
        page.setProduct(LorroTix.getProductClass(LorroTix.ProductModels.D8Version4))

        Using link As New PanelLink(folder, Nothing, Nothing),
              port As New IO.Ports.SerialPort,
              panel As New IO.Ports.SerialPort(link.PanelEnd)
            panel.Open()
            Dim received As New List(Of Byte)
            Dim answer As Action =
                Sub()
                    Do While panel.BytesToRead > 0
                        received.Add(CByte(panel.ReadByte()))
                    Loop
                    If received.Count < 2 OrElse received.Count < (received(1) And &H7F) + 5 Then Return
                    Dim sequence As Integer = received(1) \ 128
                    If received(2) = clsPacket.PacketCommands.RequestIdentity Then
                        panel.Write(New Byte() {2, 4, 2, &H1E, &H55, 6, 0, &HF2, &HB2}, 0, 9)
                    Else
                        requests.Add(received(3) * 256 + received(4))
                        panel.Write(If(sequence = 0, New Byte() {2, 0, 1, &H31, &HA4}, New Byte() {2, &H80, 1, &HFD, &H28}), 0, 5)
                    End If
                    received.Clear()
                End Sub
            Global.TalleLix.My.MySettings.Default.SerialPort = link.ProgramEnd

            TestData.ShowAndDo(page,
                Sub()
                    page.StartUpDownload(port, clsCustomer.TalleLixFunctions.ReceiveDataFromProduct)
                    PanelLink.Pump(page, port, Function() page.lblStatusBar.Text.StartsWith("ERROR"), 20, answer)
                    PanelLink.Pump(page, port, Function() False, 1, answer)
                    Assert.Equal("ERROR: Product not communicating.", page.lblStatusBar.Text)
                End Sub)
        End Using

        Assert.Equal(New Integer(9) {}, requests.ToArray())
    End Sub

End Class
