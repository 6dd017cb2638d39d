''' <summary>
''' Byte masks named by their bit pattern, for testing and setting option bits in panel memory.
''' </summary>
Friend Module BitMasks
    ''' <summary>
    ''' Each name spells the byte's bits from bit 7 down to bit 0, so B00000100 is &amp;H4.
    ''' </summary>
    Friend Const B00000001 As Byte = &H1
    Friend Const B00000010 As Byte = &H2
    Friend Const B00000100 As Byte = &H4
    Friend Const B00001000 As Byte = &H8
    Friend Const B00010000 As Byte = &H10
    Friend Const B00100000 As Byte = &H20
    Friend Const B01000000 As Byte = &H40
    Friend Const B10000000 As Byte = &H80
    ''' <summary>
    ''' This covers the top two bits together: &amp;H80 + &amp;H40 = &amp;HC0.
    ''' </summary>
    Friend Const B11000000 As Byte = &HC0

    ''' <summary>
    ''' These BITMASK_ names hold the same values as the B masks above.
    ''' </summary>
    Friend Const BITMASK_00000001 As Byte = B00000001
    Friend Const BITMASK_00000010 As Byte = B00000010
    Friend Const BITMASK_00000100 As Byte = B00000100
    Friend Const BITMASK_00001000 As Byte = B00001000
    Friend Const BITMASK_00010000 As Byte = B00010000
    Friend Const BITMASK_00100000 As Byte = B00100000
    Friend Const BITMASK_01000000 As Byte = B01000000
    Friend Const BITMASK_10000000 As Byte = B10000000
    ''' <summary>
    ''' This covers the low three bits together: 1 + 2 + 4 = 7.
    ''' </summary>
    Friend Const BITMASK_00000111 As Byte = &H7
End Module
