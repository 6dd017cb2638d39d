''' <summary>
''' Wraps a single byte and exposes each bit as a Boolean through the default indexed property:
''' setting bit 3 ORs in 2^3 = 8, and clearing it ANDs with 255 - 8 = 247. BitNumber must be 0 to 7
''' and the constructor's Data 0 to 255, because CByte throws OverflowException outside that range.
''' </summary>
Friend Class Bits8
    Private bytData As Byte

    Public Sub New(ByVal Data As Integer)
        bytData = CByte(Data)
    End Sub

    Default Public Property Bit(ByVal BitNumber As Integer) As Boolean
        Get
            Return (bytData And CByte(2 ^ BitNumber)) <> 0
        End Get
        Set(ByVal Value As Boolean)
            If Value = False Then
                bytData = bytData And CByte(255 - CByte(2 ^ BitNumber))
            Else
                bytData = bytData Or CByte(2 ^ BitNumber)
            End If
        End Set
    End Property

    Public Property Data() As Byte
        Get
            Return bytData
        End Get
        Set(ByVal Value As Byte)
            bytData = Value
        End Set
    End Property
End Class
