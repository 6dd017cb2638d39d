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

End Class
