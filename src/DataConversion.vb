''' <summary>
''' Packs strings into 4-bit nibble fields, two per byte with the high nibble first, and reads such
''' fields and zero-terminated byte text back. Every Place method adds into the buffer instead of
''' assigning, so each target byte must be zero on entry; otherwise nibbles merge and the Byte sum
''' can overflow.
''' </summary>
Friend Class DataConversion

    ' ==========================================================================================
    ' PLACE DATA INTO MESSAGE BUFFER
    ' ==========================================================================================

    Public Shared Sub PlacePhoneNoInMessage(ByVal bytMessageBuffer() As Byte, ByVal StartByte As Integer, _
                                                  ByVal PhoneNumber As String, ByVal Length As Integer)

        ' NOTE: This function places a phone number string into Zenritro message data.
        '       To get a phone number string back from message data use getPhoneNoString()

        ' Input Parameters:
        ' =================
        ' bytMessageBuffer(): Zenritro message buffer in which data is to be placed
        '               PhoneNumber: String containing valid phone no. characters to be placed in message
        '                           in range 0:9, -, *, # only. (no spaces).
        '                           Phone number string is loaded into message buffer.
        '                           Data in message buffer is nibbled, 2 nibbles in each byte,
        '                           high nibble first.

        '                           If desired data string is shorter than length of string specified,
        '                           the nibble after the number is set to the 14 (&HE) stop nibble and
        '                           all remaining nibbles are set to 0

        '                           To convert a string that is NOT a phone no use:
        '                           PlaceStringInMessage()

        ' StartByte     : Starting byte for data in message buffer that is to be loaded with
        '                 Phone Number string data. NOTE StartByte: = 0
        ' Length        : Number of nibbles (length of string - phone number) being placed in buffer location
        '                 Length of phone number (including stop nibble &HE) MUST be an even number 

        ' NOTE: CALCULATION EXPLANATION FOR NIBBLE PLACING IN MESSAGE BUFFER:
        ' ==================================================================
        '
        ' Write 'string data' into byte buffer content as a sequence of nibbles
        ' placed as 2 nibbles per byte (i.e. 1 byte in message buffer).
        '
        '      Each byte is loaded with two nibbles: the first one multiplied by 16 (high nibble),
        '      the second one multiplied by 1 (low nibble).

        ' PhoneNumberIndex   : Loop variable identifying the character being translated from Phone Number string 
        '                      This loop variable is manipulated outside of Mod loop so as to be used for every nibble

        ' ==========================================================================================================
        ' VARIABLES FOR CALCULATION 
        ' ==========================================================================================================
        ' HexValue      : Translation of each character from phone number to its decimal value for message content
        ' NibbleIndex   : Loop index for all bytes in message. In terms of length of message to be created
        '               : Nibble index LENGTH NEEDS TO BE HALF OF LENGTH OF STRING
        ' StartIndex    : Start Byte + Nibble Index means that two nibbles can be placed in one byte

        Dim PhoneNumberIndex As Integer = 0             ' Index for Phone Number String characters
        ' The field spans CInt(Length / 2) bytes from StartByte. CInt rounds halves to even, so an
        ' odd Length of 5 writes 2 bytes and 7 writes 4. When the string fills the field or runs
        ' past it, no stop nibble is written and surplus characters are dropped.
        Dim CharacterValue As String                    ' Character value returned from phone number string
        Dim HexValue As Byte                            ' Hex value of current phone number character
        Dim Mod_Remainder As Integer
        Dim NibbleIndex As Integer

        ' Translate to message buffer all nibbles, care needed with order

        For NibbleIndex = 0 To (CInt(Length / 2) - 1) Step 1

            ' Mod_Remainder is 16 for the high nibble and 1 for the low one. Its low bit, 0 then
            ' 1, gives the nibble's position within the byte.
            Mod_Remainder = 16 '  Set remainder value for calculations; starts at 16

            ' Each pass handles one nibble. Its absolute number is NibbleIndex * 2 +
            ' (Mod_Remainder And 1), which is compared with the string length so the stop nibble
            ' lands just after the last character. For example, "12#" with Length 6 gives 12 BE
            ' 00, and an empty string gives E0 00 00.
            Do

                ' -----------------------------------------------------------------
                ' Check whether phone number string is finished, pad with stop nibble 
                ' -----------------------------------------------------------------

                If PhoneNumberIndex < PhoneNumber.Length Then

                    CharacterValue = Char.ToUpper(PhoneNumber.Chars(PhoneNumberIndex))

                    ' Symbols are coded as '-' = C, '*' = A and '#' = B. getPhoneNoString reads
                    ' these back as the same symbols.
                    If CharacterValue Like "[0-9]" Then
                        HexValue = CByte(CharacterValue)
                    ElseIf CharacterValue Like "[-]" Then
                        HexValue = &HC
                    ElseIf CharacterValue Like "[*]" Then
                        HexValue = &HA
                    ElseIf CharacterValue Like "[#]" Then
                        HexValue = &HB
                    Else
                        ' Any other character, a space included, still uses up one nibble and is
                        ' written as 0, the same as the digit 0.
                        HexValue = &H0
                    End If

                    ' Advances only when a character is consumed, so it runs independently of
                    ' NibbleIndex and carries over from the high nibble to the low one.
                    PhoneNumberIndex = PhoneNumberIndex + 1

                ElseIf NibbleIndex * 2 + (Mod_Remainder And &H1) = PhoneNumber.Length Then

                    '------------------------------------------------------------------------------------
                    ' Length of the string = position of stop nibble; write stop nibble 
                    '------------------------------------------------------------------------------------

                    HexValue = &HE

                Else

                    '------------------------------------------------------------------------------------
                    ' Pad with 0 for the remaining nibbles
                    '------------------------------------------------------------------------------------

                    HexValue = &H0

                End If

                '--------------------------------------------------------------------
                'Place next element in buffer by adding to buffer content
                '(HexValue x 16 for the high nibble, HexValue x 1 for the low nibble)
                '--------------------------------------------------------------------
                bytMessageBuffer(StartByte + NibbleIndex) += CByte(HexValue * Mod_Remainder)
                ' 16 - 15 = 1 selects the low nibble. The next step gives -14, which ends the Do
                ' loop after exactly two nibbles per byte.
                Mod_Remainder = Mod_Remainder - 15
            Loop Until Mod_Remainder < 1
        Next

    End Sub
    Public Shared Sub PlacePhoneNoOrIPAddressInMessage(ByVal bytMessageBuffer() As Byte, ByVal StartByte As Integer, _
                                                      ByVal PhoneNumberOrIPAddress As String, ByVal Length As Integer)

        ' NOTE: This function places a phone number or IP address string into Zenritro message data.
        '       To get the string back from message data use getPhoneNoOrIPAddressString()

        Dim PhoneNumberIndex As Integer = 0             ' Index for Phone Number String characters
        Dim CharacterValue As Char                      ' Character value returned from phone number string
        Dim HexValue As Byte                            ' Hex value of current phone number character
        Dim Mod_Remainder As Integer
        Dim NibbleIndex As Integer

        ' Translate to message buffer all nibbles, care needed with order

        For NibbleIndex = 0 To (CInt(Length / 2) - 1) Step 1

            Mod_Remainder = 16 '  Set remainder value for calculations; starts at 16

            Do

                ' -----------------------------------------------------------------
                ' Check whether phone number string is finished, pad with stop nibble 
                ' -----------------------------------------------------------------

                If PhoneNumberIndex < PhoneNumberOrIPAddress.Length Then

                    CharacterValue = Char.ToUpper(PhoneNumberOrIPAddress.Chars(PhoneNumberIndex))

                    If CharacterValue Like "[0-9]" Then
                        ' CByte does not accept a Char, so the digit is passed through ToString
                        ' first.
                        HexValue = CByte(CharacterValue.ToString)
                    Else
                        ' '.' shares code A with '*', and ':' shares code B with '#', so the
                        ' stored field cannot tell them apart. getPhoneNoOrIPAddressString
                        ' rebuilds them from the pattern of the nibbles.
                        Select Case CharacterValue
                            Case "-"
                                HexValue = &HC
                            Case "*"
                                HexValue = &HA
                            Case "."
                                HexValue = &HA
                            Case "#"
                                HexValue = &HB
                            Case ":"
                                HexValue = &HB
                            ' Other characters still consume a nibble and are stored as 0.
                            Case Else
                                HexValue = &H0
                        End Select
                    End If

                    PhoneNumberIndex = PhoneNumberIndex + 1

                ElseIf NibbleIndex * 2 + (Mod_Remainder And &H1) = PhoneNumberOrIPAddress.Length Then

                    '------------------------------------------------------------------------------------
                    ' Length of the string = position of stop nibble; write stop nibble 
                    '------------------------------------------------------------------------------------

                    HexValue = &HE

                Else

                    '------------------------------------------------------------------------------------
                    ' Pad with 0 for the remaining nibbles
                    '------------------------------------------------------------------------------------

                    HexValue = &H0

                End If

                '--------------------------------------------------------------------
                'Place next element in buffer by adding to buffer content
                '(HexValue x 16 for the high nibble, HexValue x 1 for the low nibble)
                '--------------------------------------------------------------------
                bytMessageBuffer(StartByte + NibbleIndex) += CByte(HexValue * Mod_Remainder)
                Mod_Remainder = Mod_Remainder - 15
            Loop Until Mod_Remainder < 1
        Next

    End Sub
    ''' <summary>
    ''' Same as the four-argument overload, except the nibble after the number is StopNibble, and
    ''' symbols are coded as '-' = A, '*' = B and '#' = C, which differs from that overload.
    ''' StopNibble must fit in 4 bits (0 to 15). A larger value times 16 no longer fits the CByte,
    ''' and on a low nibble it carries into the high one.
    ''' </summary>
    Public Shared Sub PlacePhoneNoInMessage(ByVal bytMessageBuffer() As Byte, ByVal StartByte As Integer, _
                                                      ByVal PhoneNumber As String, ByVal Length As Integer, ByVal StopNibble As Byte)

        ' NOTE: This function places a phone number string into Zenritro message data.

        ' Input Parameters:
        ' =================
        ' bytMessageBuffer(): Zenritro message buffer in which data is to be placed
        '               PhoneNumber: String containing valid phone no. characters to be placed in message
        '                           in range 0:9, -, *, # only. (no spaces).
        '                           Phone number string is loaded into message buffer.
        '                           Data in message buffer is nibbled, 2 nibbles in each byte,
        '                           high nibble first.

        '                           If desired data string is shorter than length of string specified,
        '                           the nibble after the number is set to StopNibble and
        '                           all remaining nibbles are set to 0

        '                           To convert a string that is NOT a phone no use:
        '                           PlaceStringInMessage()

        ' StartByte     : Starting byte for data in message buffer that is to be loaded with
        '                 Phone Number string data. NOTE StartByte: = 0
        ' Length        : Number of nibbles (length of string - phone number) being placed in buffer location
        '                 Length of phone number (including stop nibble) MUST be an even number 
        ' StopNibble    : Value of the nibble written after the phone number

        ' NOTE: CALCULATION EXPLANATION FOR NIBBLE PLACING IN MESSAGE BUFFER:
        ' ==================================================================
        '
        ' Write 'string data' into byte buffer content as a sequence of nibbles
        ' placed as 2 nibbles per byte (i.e. 1 byte in message buffer).
        '
        '      Each byte is loaded with two nibbles: the first one multiplied by 16 (high nibble),
        '      the second one multiplied by 1 (low nibble).

        ' PhoneNumberIndex   : Loop variable identifying the character being translated from Phone Number string 
        '                      This loop variable is manipulated outside of Mod loop so as to be used for every nibble

        ' ==========================================================================================================
        ' VARIABLES FOR CALCULATION 
        ' ==========================================================================================================
        ' HexValue      : Translation of each character from phone number to its decimal value for message content
        ' NibbleIndex   : Loop index for all bytes in message. In terms of length of message to be created
        '               : Nibble index LENGTH NEEDS TO BE HALF OF LENGTH OF STRING
        ' StartIndex    : Start Byte + Nibble Index means that two nibbles can be placed in one byte

        Dim PhoneNumberIndex As Integer = 0             ' Index for Phone Number String characters
        Dim CharacterValue As String                    ' Character value returned from phone number string
        Dim HexValue As Byte                            ' Hex value of current phone number character
        Dim Mod_Remainder As Integer
        Dim NibbleIndex As Integer

        ' Translate to message buffer all nibbles, care needed with order

        For NibbleIndex = 0 To (CInt(Length / 2) - 1) Step 1

            Mod_Remainder = 16 '  Set remainder value for calculations; starts at 16

            Do

                ' -----------------------------------------------------------------
                ' Check whether phone number string is finished, pad with stop nibble 
                ' -----------------------------------------------------------------

                If PhoneNumberIndex < PhoneNumber.Length Then

                    CharacterValue = Char.ToUpper(PhoneNumber.Chars(PhoneNumberIndex))

                    If CharacterValue Like "[0-9]" Then
                        HexValue = CByte(CharacterValue)
                    ElseIf CharacterValue Like "[-]" Then
                        HexValue = &HA
                    ElseIf CharacterValue Like "[*]" Then
                        HexValue = &HB
                    ElseIf CharacterValue Like "[#]" Then
                        HexValue = &HC
                    Else
                        HexValue = &H0
                    End If

                    PhoneNumberIndex = PhoneNumberIndex + 1

                ElseIf NibbleIndex * 2 + (Mod_Remainder And &H1) = PhoneNumber.Length Then

                    '------------------------------------------------------------------------------------
                    ' Length of the string = position of stop nibble; write stop nibble 
                    '------------------------------------------------------------------------------------

                    HexValue = StopNibble

                Else

                    '------------------------------------------------------------------------------------
                    ' Pad with 0 for the remaining nibbles
                    '------------------------------------------------------------------------------------

                    HexValue = &H0

                End If

                '--------------------------------------------------------------------
                'Place next element in buffer by adding to buffer content
                '(HexValue x 16 for the high nibble, HexValue x 1 for the low nibble)
                '--------------------------------------------------------------------
                bytMessageBuffer(StartByte + NibbleIndex) += CByte(HexValue * Mod_Remainder)
                Mod_Remainder = Mod_Remainder - 15
            Loop Until Mod_Remainder < 1
        Next

    End Sub

    ''' <summary>
    ''' Writes CInt(intLength / 2) bytes of hex-style codes and pads every nibble past the string
    ''' with A, with no stop nibble. For example, "12" with intLength 4 gives 12 AA, and an empty
    ''' string gives AA in every byte.
    ''' </summary>
    Public Shared Sub PlaceStringInMessage(ByVal bytMessageBuffer() As Byte, ByVal intStartByte As Integer, _
                                                     ByVal strDataString As String, ByVal intLength As Integer)

        ' Purpose           : This function places a string into Zenritro message data
        ' 
        ' Input Parameters  :bytMessageBuffer() Zenritro message buffer
        '                    intStartByte Starting byte position
        '                    strDataString String containing Programme / Telephone code in range 0:9, A:F to be placed in the buffer
        '                    intLength Length of string to be placed in buffer, as nibbles

        '                    Data content in message buffer is nibbled, 2 nibbles in each byte, high nibble first
        '                    Note: If string is shorter of length of string specified buffer location is filled 
        '                          with 10 (&HA) for Program / Telephone code
        '                    NOTE: PROCEDURE FOR PLACING STRING IN MESSAGE BUFFER:
        '                    ==============================================
        '                          Write string data into byte buffer content as nibbles placed as 2 per byte
        '                          The first nibble of each byte is multiplied by 16, the second one by 1
        '                    MEANING OF VARIABLES:
        '                    =====================
        '                    HexValue: Translation of each character from string to its decimal value for message content
        '                    NibbleIndex: Loop index for all bytes in message.
        '                                 In terms of length of message to be created.NIBBLE INDEX LENGTH NEEDS TO BE
        '                                 HALF OF LENGTH OF STRING - Start Byte + Nibble Index means that two nibbles can 
        '                                 be placed in one byte
        '                    Mod: For each string nibble. Every 2 nibbles, placed in a new byte

        Dim StringIndex As Integer = 0                  ' Index for User Code or Telephone string characters
        Dim CharacterValue As String                    ' Character value returned from User Code string
        Dim intHexValue As Byte                         ' Hex value of current character
        Dim Mod_Remainder As Integer
        Dim NibbleIndex As Integer

        ' Translate to message buffer all nibbles, care needed with order 
        For NibbleIndex = 0 To (CInt(intLength / 2) - 1) Step 1
            Mod_Remainder = 16 '  Set remainder value for calculations, starts at 16

            Do
                ' Reset on each pass, so a character that matches none of the tests below is
                ' stored as 0 rather than repeating the previous nibble.
                intHexValue = &H0


                '==============================================================================================================
                ' CASE A: Check whether string is finished, pad with filler character if there is one
                '==============================================================================================================
                If StringIndex < strDataString.Length Then
                    CharacterValue = Char.ToUpper(strDataString.Chars(StringIndex))


                    '==============================================================================================================
                    ' CASE B: Check character value;
                    ' REVERSES String data value to message contents if A as above conditions are satisfied
                    ' ==============================================================================================================
                    If CharacterValue Like "[0-9]" Then
                        intHexValue = CByte(CharacterValue)
                    ElseIf CharacterValue Like "[A-]" Then
                        ' A hyphen at the end of a Like bracket list is literal, so this matches
                        ' 'A' or '-'. The symbol codes here are '-' = A, '*' = B and '#' = C.
                        intHexValue = &HA
                    ElseIf CharacterValue Like "[B*]" Then
                        intHexValue = 11
                    ElseIf CharacterValue Like "[C#]" Then
                        intHexValue = &HC
                    ElseIf CharacterValue = "D" Then
                        intHexValue = &HD
                    ElseIf CharacterValue = "E" Then
                        intHexValue = &HE
                    ElseIf CharacterValue = "F" Then
                        intHexValue = &HF
                    End If
                    ' Every character, even one that is not recognised, uses up one nibble.
                    StringIndex = StringIndex + 1
                Else
                    ' else the telecode is blank - use blank for the field
                    intHexValue = &HA ' set to blank
                End If

                '--------------------------------------------------------------------
                ' Place next element in message buffer by adding to buffer content
                ' (HexValue x 16 for the high nibble, HexValue x 1 for the low nibble)
                '--------------------------------------------------------------------
                bytMessageBuffer(intStartByte + NibbleIndex) += CByte(intHexValue * Mod_Remainder)
                Mod_Remainder = Mod_Remainder - 15
            Loop Until Mod_Remainder < 1
        Next

    End Sub
    ''' <summary>
    ''' Same as the four-argument overload, except that nibbles past the string take FillValue
    ''' instead of A. FillValue must be 0 to 15. A larger value times 16 overflows the CByte, and on
    ''' a low nibble it carries into the high one.
    ''' </summary>
    Public Shared Sub PlaceStringInMessage(ByVal bytMessageBuffer() As Byte, ByVal intStartByte As Integer, _
                                               ByVal strDataString As String, ByVal intLength As Integer,
                                               ByVal FillValue As Integer)

        ' Purpose           : This function places a string into Zenritro message data
        ' 
        ' Input Parameters  :bytMessageBuffer() Zenritro message buffer
        '                    intStartByte Starting byte position
        '                    strDataString String containing Programme / Telephone code in range 0:9, A:F to be placed in the buffer
        '                    intLength Length of string to be placed in buffer, as nibbles
        '                    FillValue Value of the nibbles after the end of the string

        '                    Data content in message buffer is nibbled, 2 nibbles in each byte, high nibble first
        '                    Note: If string is shorter of length of string specified buffer location is filled 
        '                          with FillValue
        '                    NOTE: PROCEDURE FOR PLACING STRING IN MESSAGE BUFFER:
        '                    ==============================================
        '                          Write string data into byte buffer content as nibbles placed as 2 per byte
        '                          The first nibble of each byte is multiplied by 16, the second one by 1
        '                    MEANING OF VARIABLES:
        '                    =====================
        '                    HexValue: Translation of each character from string to its decimal value for message content
        '                    NibbleIndex: Loop index for all bytes in message.
        '                                 In terms of length of message to be created.NIBBLE INDEX LENGTH NEEDS TO BE
        '                                 HALF OF LENGTH OF STRING - Start Byte + Nibble Index means that two nibbles can 
        '                                 be placed in one byte
        '                    Mod: For each string nibble. Every 2 nibbles, placed in a new byte

        Dim StringIndex As Integer = 0                  ' Index for User Code or Telephone string characters
        Dim CharacterValue As String                    ' Character value returned from User Code string
        Dim intHexValue As Integer                      ' Hex value of current character
        Dim Mod_Remainder As Integer
        Dim NibbleIndex As Integer

        ' Translate to message buffer all nibbles, care needed with order 
        For NibbleIndex = 0 To (CInt(intLength / 2) - 1) Step 1
            Mod_Remainder = 16 '  Set remainder value for calculations, starts at 16

            Do
                ' Reset on each pass so that an unrecognised character gives 0 and not the
                ' previous nibble.
                intHexValue = &H0

                '==============================================================================================================
                ' CASE A: Check whether string is finished, pad with filler character if there is one
                '==============================================================================================================
                If StringIndex < strDataString.Length Then
                    CharacterValue = Char.ToUpper(strDataString.Chars(StringIndex))


                    '==============================================================================================================
                    ' CASE B: Check character value;
                    ' REVERSES String data value to message contents if A as above conditions are satisfied
                    ' ==============================================================================================================
                    If CharacterValue Like "[0-9]" Then
                        intHexValue = CInt(CharacterValue)
                    ElseIf CharacterValue Like "[A-]" Then
                        intHexValue = &HA
                    ElseIf CharacterValue Like "[B*]" Then
                        intHexValue = &HB
                    ElseIf CharacterValue Like "[C#]" Then
                        intHexValue = &HC
                    ElseIf CharacterValue = "D" Then
                        intHexValue = &HD
                    ElseIf CharacterValue = "E" Then
                        intHexValue = &HE
                    ElseIf CharacterValue = "F" Then
                        intHexValue = &HF
                    End If
                    StringIndex = StringIndex + 1
                Else
                    ' Else the field is blank - use the fill value for the field
                    intHexValue = FillValue
                End If

                '--------------------------------------------------------------------
                ' Place next element in message buffer by adding to buffer content
                ' (HexValue x 16 for the high nibble, HexValue x 1 for the low nibble)
                '--------------------------------------------------------------------
                bytMessageBuffer(intStartByte + NibbleIndex) += CByte(intHexValue * Mod_Remainder)
                Mod_Remainder = Mod_Remainder - 15
            Loop Until Mod_Remainder < 1
        Next

    End Sub

    ''' <summary>
    ''' Writes exactly intLength nibbles, one per character with no stop nibble, and fills the rest
    ''' with FillValue. For example, "123" with intLength 6 and FillValue &amp;HF gives 12 3F FF. An
    ''' odd intLength leaves the low nibble of the last byte untouched instead of rounding as CInt
    ''' does in the methods above.
    ''' </summary>
    Friend Shared Sub PlaceUserCodeInMessage(ByVal bytMessageBuffer() As Byte, ByVal intStartByte As Integer, _
                                             ByVal strUserCode As String, ByVal intLength As Integer,
                                             ByVal FillValue As Byte)

        ' Purpose           : This function places a User Code in the output message
        ' 
        ' Input Parameters  :bytMessageBuffer() Zenritro message buffer
        '                    intStartByte Starting byte position
        '                    strUserCode String containing User Code in range 0:9 to be placed in the buffer
        '                    intLength Length of string to be placed in buffer, as nibbles
        '                    FillValue Value of the nibbles after the end of the User Code

        ' NOTE: LOOP BUILDS MESSAGE BUFFER IN 4-BIT INCREMENTS, STARTING 1 TO LENGTH
        '       EVERY ODD POSITION (1 3 5 7 etc, as determined by c Mod 2 = 1), WHICH AFFECT
        '       4 BITS OF 8 BIT DATA WORD BUFFER, STARTING WITH MOST SIGNIFICANT BITS, PER BYTE
        '       EVERY EVEN POSITION (2 4 6 8 etc., as determine by c Mode 2 = 0) 
        '       AFFECTS LAST 4 BITS OF 8 BIT DATA WORD BUFFER (BITS) PER BYTE

        Dim c As Integer            'For looping (int used)
        Dim intHexValue As Byte     'Hexadecimal value of character (byte used)
        Dim userCodeLength As Integer

        'Set User Code length
        userCodeLength = strUserCode.Length

        ' c counts nibbles from 1. Odd c is a high nibble, and (c - 1) \ 2 maps c = 1 and 2 to the
        ' first byte, c = 3 and 4 to the second.
        For c = 1 To intLength 'Starts at 1 (for loop)
            If c <= userCodeLength Then 'Test for c within the User Code length
                ' The character is parsed as a hex literal, so any character that is not a hex
                ' digit makes CByte throw. Characters beyond intLength are never read.
                intHexValue = CByte("&H" + strUserCode.Chars(c - 1))
            Else
                ' FillValue must be 0 to 15. On an odd position it is multiplied by 16 and stored
                ' back into a Byte, which overflows above 15.
                intHexValue = FillValue 'Else sets the fill value
            End If

            'Changes odd number nibbles
            If c Mod 2 = 1 Then
                'Multiply value by 16, sets value of nibble
                intHexValue = intHexValue * 16
            End If

            'Create user code in message buffer
            bytMessageBuffer((intStartByte + ((c - 1) \ 2))) += intHexValue
        Next c

    End Sub
    ''' <summary>
    ''' Like the FillValue overload, but the nibble right after the code is the E stop nibble and
    ''' the rest are 0. For example, "123" with intLength 6 gives 12 3E 00. When the code fills
    ''' intLength, no stop nibble is written.
    ''' </summary>
    Friend Shared Sub PlaceUserCodeInMessage(ByVal bytMessageBuffer() As Byte, ByVal intStartByte As Integer, _
                                             ByVal strUserCode As String, ByVal intLength As Integer)

        ' Purpose           : This function places a User Code in the output message
        ' 
        ' Input Parameters  :bytMessageBuffer() Zenritro message buffer
        '                    intStartByte Starting byte position
        '                    strUserCode String containing User Code in range 0:9 to be placed in the buffer
        '                    intLength Length of string to be placed in buffer, as nibbles

        ' NOTE: LOOP BUILDS MESSAGE BUFFER IN 4-BIT INCREMENTS, STARTING 1 TO LENGTH
        '       EVERY ODD POSITION (1 3 5 7 etc, as determined by c Mod 2 = 1), WHICH AFFECT
        '       4 BITS OF 8 BIT DATA WORD BUFFER, STARTING WITH MOST SIGNIFICANT BITS, PER BYTE
        '       EVERY EVEN POSITION (2 4 6 8 etc., as determine by c Mode 2 = 0) 
        '       AFFECTS LAST 4 BITS OF 8 BIT DATA WORD BUFFER (BITS) PER BYTE

        Dim c As Integer            'For looping (int used)
        Dim intHexValue As Byte     'Hexadecimal value of character (byte used)
        Dim userCodeLength As Integer

        'Set User Code length
        userCodeLength = strUserCode.Length

        For c = 1 To intLength 'Starts at 1 (for loop)
            If c <= userCodeLength Then 'Test for c within the User Code length
                intHexValue = CByte("&H" + strUserCode.Chars(c - 1))
            ElseIf c = userCodeLength + 1 Then
                intHexValue = &HE 'Add stop nibble when after u-code length
            Else
                intHexValue = &H0 'Else sets 0 to &H00 
            End If

            'Changes odd number nibbles
            If c Mod 2 = 1 Then
                'Multiply value by 16, sets value of nibble
                intHexValue = intHexValue * 16
            End If

            'Create user code in message buffer
            bytMessageBuffer(intStartByte + ((c - 1) \ 2)) += intHexValue
        Next c

    End Sub

    ' ==========================================================================================
    ' GET DATA FROM MESSAGE BUFFER
    ' ==========================================================================================

    Public Shared Function getBCDString(ByVal bytDataBuffer() As Byte, _
                                              ByVal intStartAddress As Integer, _
                                              ByVal intLength As Integer) _
                                              As String

        ' Purpose      : This function reassembles nibbled data from
        '                Zenritro Control Panels and puts it into strings for the API
        '                to decode into data and clients can view on screen
        '     Params   : bytDataBuffer : The data buffer in the API
        '                intStartAddress : Address that the data starts at
        '                intLength : The number of NIBBLES that should be decoded

        Dim intTotal As Integer
        ' Reads nibbles high then low from intStartAddress and returns only the leading decimal
        ' digits. For example, 12 3E read over 4 nibbles gives "123". The buffer needs (intLength
        ' + 1) \ 2 bytes from intStartAddress, so 5 nibbles need 3 bytes.
        Dim intHexValue As Integer
        Dim strValue As String

        ' Initialise string into which decoded values are placed
        strValue = ""

        ' Loop through all nibbles in requested length of data 
        For intTotal = 1 To intLength
            ' Value of a NIBBLE (Half a byte) for the numbers 0 to 9
            intHexValue = bytDataBuffer(intStartAddress + (intTotal - 1) \ 2)

            ' Odd or Even means First 4 Bits in the byte, or second four bit value

            If intTotal Mod 2 = 0 Then
                intHexValue = intHexValue And &HF 'Gets the last 4 bits of a byte
            Else
                ' The Byte is widened to Integer in the range 0 to 255, so dividing by 16 gives
                ' the high nibble as 0 to 15.
                intHexValue = intHexValue \ &H10 'Gets the first 4 bits, by dividing by 16 (\ makes answer an integer)
            End If

            ' Place the nibbles together into a string representation
            If intHexValue < &HA Then
                strValue &= intHexValue.ToString
            Else
                ' Ends the read instead of skipping, so digits that follow a stop or fill nibble
                ' are never returned.
                Exit For
            End If
        Next

        Return strValue

    End Function
    ''' <summary>
    ''' Returns every nibble as one uppercase hex digit, stop and fill nibbles included, so the
    ''' result always has intLength characters. For example, 12 3E over 4 nibbles gives "123E".
    ''' </summary>
    Public Shared Function getHexString(ByVal bytDataBuffer() As Byte, _
                                              ByVal intStartAddress As Integer, _
                                              ByVal intLength As Integer) _
                                              As String

        ' Purpose      : This function reassembles nibbled data from
        '                Zenritro Control Panels and puts it into strings for the API
        '                to decode into data and clients can view on screen
        '     Params   : bytDataBuffer : The data buffer in the API
        '                intStartAddress : Address that the data starts at
        '                intLength : The number of NIBBLES that should be decoded

        Dim intTotal As Integer
        Dim intHexValue As Integer
        Dim strValue As String

        ' Initialise string into which decoded values are placed
        strValue = ""

        ' Loop through all nibbles in requested length of data 
        For intTotal = 1 To intLength
            ' Value of a NIBBLE (Half a byte) for the numbers 0 to 15
            intHexValue = bytDataBuffer(intStartAddress + (intTotal - 1) \ 2)

            ' Odd or Even means First 4 Bits in the byte, or second four bit value

            If intTotal Mod 2 = 0 Then
                intHexValue = intHexValue And &HF 'Gets the last 4 bits of a byte
            Else
                intHexValue = intHexValue \ &H10 'Gets the first 4 bits, by dividing by 16 (\ makes answer an integer)
            End If

            ' Place the nibbles together into a string representation
            strValue &= intHexValue.ToString("X")
        Next

        Return strValue

    End Function

    ''' <summary>
    ''' Decodes 0 to 9 as digits, and A, B and C as '*', '#' and '-', the codes written by the
    ''' four-argument PlacePhoneNoInMessage. Nibbles D, E and F add nothing and do not end the read,
    ''' so all intLength nibbles are examined.
    ''' </summary>
    Public Shared Function getPhoneNoString(ByVal bytDataBuffer() As Byte, ByVal intStartAddress As Integer, ByVal intLength As Integer) As String

        ' Purpose           : This function re-assembles nibbled data coming from
        '                     a Zenritro Control Panel, into string form for the API
        '                     to decode into data, and interpret on screen
        '        Params     : bytDataBuffer : The data buffer in the API
        '                   : intStartAddress : Address that the data starts at
        '                   : intLength : The number of NIBBLES that should be decoded

        Dim intTotal As Integer
        Dim intHexValue As Integer
        Dim strValue As String

        ' Initialise string into which coded values are placed
        strValue = ""

        ' Loop through all nibbles in requested length of data 
        For intTotal = 1 To intLength
            ' Value of a NIBBLE (Half a byte) for the numbers 0 to 15
            intHexValue = bytDataBuffer(intStartAddress + (intTotal - 1) \ 2)

            ' Odd or Even means First 4 Bits in the byte, or second four bit value

            If intTotal Mod 2 = 0 Then
                intHexValue = intHexValue And &HF 'Gets the last 4 bits of a byte
            Else
                intHexValue = intHexValue \ &H10 'Gets the first 4 bits, by dividing by 16 (\ makes answer an integer)
            End If

            ' Place the nibbles together into a string representation
            If intHexValue < &HA Then strValue &= intHexValue.ToString
            If intHexValue = &HC Then strValue &= "-"
            If intHexValue = &HA Then strValue &= "*"
            If intHexValue = &HB Then strValue &= "#"

        Next

        Return strValue

    End Function

    ''' <summary>
    ''' Decodes like getPhoneNoString, then turns '*' into '.' and '#' into ':' only when the
    ''' nibbles have the shape of an IPv4 address followed by a port.
    ''' </summary>
    Public Shared Function getPhoneNoOrIPAddressString(ByVal bytDataBuffer() As Byte, _
                                                    ByVal intStartAddress As Integer, _
                                                    ByVal intLength As Integer) As String

        Dim intTotal As Integer
        Dim intHexValue As Integer
        Dim strValue As String
        Dim blIP As Boolean = False
        ' Counts '*' nibbles up to the first '#' or '-'. From there on it stays at 4 or more.
        Dim intPos As Integer = 0

        ' Initialise string into which coded values are placed
        strValue = ""

        ' Loop through all nibbles in requested length of data 
        For intTotal = 1 To intLength
            ' Value of a NIBBLE (Half a byte) for the numbers 0 to 15
            intHexValue = bytDataBuffer(intStartAddress + (intTotal - 1) \ 2)

            ' Odd or Even means First 4 Bits in the byte, or second four bit value

            If intTotal Mod 2 = 0 Then
                intHexValue = intHexValue And &HF 'Gets the last 4 bits of a byte
            Else
                intHexValue = intHexValue \ &H10 'Gets the first 4 bits, by dividing by 16 (\ makes answer an integer)
            End If

            ' Place the nibbles together into a string representation
            If intHexValue < &HA Then strValue &= intHexValue.ToString
            ' Setting intPos to 4 means no later '#' can mark an address, and clearing blIP also
            ' drops any address already found.
            If intHexValue = &HC Then strValue &= "-" : intPos = 4 : blIP = False ' No IP Address if a minus sign is used
            If intHexValue = &HA Then strValue &= "*" : intPos += 1
            If intHexValue = &HB Then
                strValue &= "#"
                ' Only a '#' that follows exactly three '*' counts. Any later '#' finds intPos at
                ' 4 or more and clears the flag again.
                If intPos = 3 Then blIP = True Else blIP = False
                ' After this, intPos only grows, so no later '#' can ever match 3.
                intPos = 4
            End If

        Next

        If blIP = True Then
            ' Replace the asteriskes with decimal points, and the # symbols with colons
            strValue = strValue.Replace("*", ".")
            ' Every '#' and '*' is replaced, including those after the port separator.
            strValue = strValue.Replace("#", ":")
        End If

        Return strValue

    End Function

    ''' <summary>
    ''' Reads one byte per character, up to intLength bytes (not nibbles), and stops at the first
    ''' zero byte. A zero-terminated field shorter than intLength therefore comes back without
    ''' padding, and an empty string results when the first byte is 0.
    ''' </summary>
    Public Shared Function getAsciiPhoneNoString(ByVal bytDataBuffer() As Byte, _
                                             ByVal intStartAddress As Integer, _
                                             ByVal intLength As Integer) _
                                             As String

        Dim intTotal As Integer
        Dim intValue As Integer
        Dim strValue As String

        strValue = ""

        For intTotal = 0 To intLength - 1

            ' Placed each byte's value into a string representation
            intValue = bytDataBuffer(intStartAddress + intTotal)
            If intValue = 0 Then Exit For ' If the CHR value at this point is 0 then exit for so there is no messy output
            ' Chr maps values above 127 through the current ANSI code page, so those bytes can
            ' decode differently on machines with other culture settings.
            strValue &= Chr(intValue)
        Next

        getAsciiPhoneNoString = strValue

    End Function

    ''' <summary>
    ''' Same decoding as getAsciiPhoneNoString: one byte per character, up to intLength bytes,
    ''' ending at the first zero byte.
    ''' </summary>
    Public Shared Function getAsciiString(ByVal bytDataBuffer() As Byte, _
                                        ByVal intStartAddress As Integer, _
                                        ByVal intLength As Integer) _
                                        As String

        Dim intTotal As Integer
        Dim intValue As Integer
        Dim strValue As String

        strValue = ""

        For intTotal = 0 To intLength - 1

            ' Placed each byte's value into a string representation
            intValue = bytDataBuffer(intStartAddress + intTotal)
            If intValue = 0 Then Exit For ' If the CHR value at this point is 0 then exit for so there is no messy output
            ' Values above 127 depend on the current ANSI code page, as in getAsciiPhoneNoString.
            strValue &= Chr(intValue)
        Next

        getAsciiString = strValue

    End Function


End Class
