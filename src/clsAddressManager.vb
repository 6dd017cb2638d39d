' Splits a list of address ranges into packet-sized chunks and tracks how many bytes have been
' sent. Assigning UDLAddressRanges resets the counters and picks the first chunk. Each write to
' PacketLengthSent advances the counters and picks the next chunk, jumping over any gap between
' ranges. IsComplete and getPercentComplete read the running totals. The range list must be
' assigned before any other member reads it.
Option Explicit On
Option Strict On

Friend Class clsAddressManager

    Private intTotalBytesToSend As Integer
    Private intTotalBytesSent As Integer
    Private intDataLength As Integer
    Private intNextStartAddress As Integer

    Private intMaximumPacketDataLength As Integer

    Private oAddressRanges As List(Of AddressRange)

    Friend Sub New(ByVal MaximumPacketDataLength As Integer)
        intMaximumPacketDataLength = MaximumPacketDataLength
    End Sub

    Public ReadOnly Property EndAddress() As Integer
        Get
            ' Taken from the last range in list order.
            Return oAddressRanges(oAddressRanges.Count - 1).EndAddress
        End Get
    End Property

    Friend Property NextStartAddress() As Integer
        Get
            Return intNextStartAddress
        End Get
        Set(ByVal value As Integer)
            intNextStartAddress = value
        End Set
    End Property

    Friend Property DataLength() As Integer
        Get
            Return intDataLength
        End Get
        Set(ByVal value As Integer)
            intDataLength = value
        End Set
    End Property

    Friend Property MaximumPacketDataLength() As Integer
        Get
            Return intMaximumPacketDataLength
        End Get
        Set(ByVal value As Integer)
            intMaximumPacketDataLength = value
        End Set
    End Property

    Friend Property UDLAddressRanges() As List(Of AddressRange)
        Get
            Return oAddressRanges
        End Get
        Set(ByVal value As List(Of AddressRange))
            oAddressRanges = value
            ' getTotalBytes reads the list back through this property, so the field must be set
            ' first.
            intTotalBytesToSend = getTotalBytes()
            intTotalBytesSent = 0
            intNextStartAddress = 0
            intDataLength = 0
            setNextAddressRange()
        End Set
    End Property

    Friend WriteOnly Property PacketLengthSent() As Integer
        Set(ByVal value As Integer)
            intTotalBytesSent = intTotalBytesSent + value
            intNextStartAddress = intNextStartAddress + value
            setNextAddressRange()
        End Set
    End Property

    Friend ReadOnly Property IsComplete() As Boolean
        Get
            If intTotalBytesSent >= intTotalBytesToSend Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property

    Private Function getTotalBytes() As Integer
        For Each oAddressRange As AddressRange In UDLAddressRanges
            ' Ranges include both ends: start 16, end 31 adds 16 bytes.
            getTotalBytes += oAddressRange.EndAddress - oAddressRange.StartAddress + 1
        Next
    End Function

    Private Sub setNextAddressRange()
        Dim intNextEndAddress As Integer
        ' Walks the ranges in list order and stops at the first one whose end is not below the
        ' start address.
        For Each oAddressRange As AddressRange In oAddressRanges
            If intNextStartAddress < oAddressRange.StartAddress Then
                ' A start that falls before this range moves forward to the range's start.
                intNextStartAddress = oAddressRange.StartAddress
            End If
            If intNextStartAddress <= oAddressRange.EndAddress Then
                intNextEndAddress = oAddressRange.EndAddress
                Exit For
            End If
        Next
        ' If no range was found, the end address stays 0 and the length falls back to 1.
        If intNextEndAddress = 0 Then
            intDataLength = 1
        ElseIf intNextStartAddress + intMaximumPacketDataLength > intNextEndAddress Then
            intDataLength = intNextEndAddress - intNextStartAddress + 1
        Else
            intDataLength = intMaximumPacketDataLength
        End If
    End Sub

    Friend Function getPercentComplete(ByVal MinimumPercent As Integer, ByVal MaximumPercent As Integer) As Integer
        ' Int truncates the value before CInt. For example, 50 of 200 bytes sent with minimum 10
        ' and maximum 90 gives 30.
        Return CInt(Int(intTotalBytesSent / intTotalBytesToSend * (MaximumPercent - MinimumPercent) + MinimumPercent))
    End Function

End Class
