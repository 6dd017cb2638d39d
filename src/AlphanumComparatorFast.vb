''' <summary>
''' Compares strings so that runs of digits sort by their number, so that COM2 comes before COM10.
''' </summary>
Public Class AlphanumComparatorFast
    Implements IComparer

    Public Function Compare(x As Object, y As Object) As Integer Implements IComparer.Compare
        Dim s1 As String = CStr(x)
        Dim s2 As String = CStr(y)
        Dim i1 As Integer = 0
        Dim i2 As Integer = 0

        Do While i1 < s1.Length AndAlso i2 < s2.Length
            Dim chunk1 As String = NextChunk(s1, i1)
            Dim chunk2 As String = NextChunk(s2, i2)
            Dim result As Integer
            If Char.IsDigit(chunk1(0)) AndAlso Char.IsDigit(chunk2(0)) Then
                result = Decimal.Parse(chunk1).CompareTo(Decimal.Parse(chunk2))
            Else
                result = String.CompareOrdinal(chunk1, chunk2)
            End If
            If result <> 0 Then Return result
        Loop

        Return (s1.Length - i1) - (s2.Length - i2)
    End Function

    ''' <summary>Returns the run of digits or of other characters that starts at Index, and moves Index past it.</summary>
    Private Shared Function NextChunk(Text As String, ByRef Index As Integer) As String
        Dim start As Integer = Index
        Dim digits As Boolean = Char.IsDigit(Text(Index))
        Do While Index < Text.Length AndAlso Char.IsDigit(Text(Index)) = digits
            Index += 1
        Loop
        Return Text.Substring(start, Index - start)
    End Function
End Class
