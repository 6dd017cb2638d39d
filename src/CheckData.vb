' Compares values read from a product against the options currently held and records, for each
' option index, whether the value differs. It also decodes packed nibble fields (phone numbers,
' client codes, hex strings) into text. A caller first sizes the shared flag array with
' ResetItemsChanged, then passes each read value through the matching Check function, and finally
' reads OptionsChanged to see which indices changed. Each Check function returns the value as read
' or decoded, so it can be assigned in the same statement. The second half validates WinForms text
' boxes holding numbers, account numbers, phone numbers and IP-address-with-port entries; on
' failure it shows a message box and undoes or restores the text, and on success it normalises the
' text.
Option Strict On
Option Explicit On
Option Infer Off
Friend Class CheckData
    ''' <summary>
    ''' Shared by every Check function and indexed by the caller's option number; True means the
    ''' value read differs from the option held. It is Nothing until ResetItemsChanged runs, so the
    ''' Check functions rely on that call coming first.
    ''' </summary>
    Private Shared blnItemsChanged() As Boolean

    ''' <summary>
    ''' ReDim with an upper bound allocates intNumberOfItems + 1 elements, all False, so option
    ''' numbers 0 through intNumberOfItems are valid; for example, 40 gives indices 0 to 40. Calling
    ''' it again discards every earlier flag.
    ''' </summary>
    Public Shared Sub ResetItemsChanged(intNumberOfItems As Integer)
        ReDim blnItemsChanged(intNumberOfItems)
    End Sub
    ''' <summary>
    ''' Hands back the flag array itself rather than a copy, so callers see flags set after they
    ''' read it, and any write they make changes the shared state.
    ''' </summary>
    Public Shared ReadOnly Property OptionsChanged() As Boolean()
        Get
            Return blnItemsChanged
        End Get
    End Property

#Region "Check Data Differences"
    ''' <summary>
    ''' Returns the value read so the call can sit inside an assignment, and only ever sets a flag
    ''' to True; a matching value leaves an earlier True in place until the next reset.
    ''' </summary>
    Public Shared Function CheckBoolean(ByVal blnValue As Boolean, ByVal blnOption As Boolean, intOptionNumber As Integer) As Boolean
        If blnValue <> blnOption Then
            blnItemsChanged(intOptionNumber) = True
        End If
        Return (blnValue)
    End Function
    Public Shared Function CheckByte(ByVal ByteValue As Byte, ByVal ByteOption As Byte, intOptionNumber As Integer) As Byte
        If ByteValue <> ByteOption Then
            blnItemsChanged(intOptionNumber) = True
        End If
        Return (ByteValue)
    End Function
    Public Shared Function CheckInteger(ByVal intValue As Integer, ByVal IntOption As Integer, intOptionNumber As Integer) As Integer
        If intValue <> IntOption Then
            blnItemsChanged(intOptionNumber) = True
        End If
        Return (intValue)
    End Function
    ''' <summary>
    ''' VB string comparison treats Nothing and an empty string as equal, so that pair does not flag
    ''' a change.
    ''' </summary>
    Public Shared Function CheckString(ByVal strValue As String, ByVal StrOption As String, intOptionNumber As Integer) As String
        If strValue <> StrOption Then
            blnItemsChanged(intOptionNumber) = True
        End If
        Return (strValue)
    End Function
    ''' <summary>
    ''' Decodes a packed phone number two digits per byte, high nibble first, starting at byte
    ''' intStart. Nibbles 0-9 become digits, 10 becomes '-', 11 '*' and 12 '#'; 15 ends the number,
    ''' and 13 or 14 add nothing. intLength counts digits, so the byte count is half of it. CInt
    ''' rounds halves to even, so 5 reads 2 bytes while 7 reads 4. For example, bytes 0x12 0x3F with
    ''' intLength 4 give "123".
    ''' </summary>
    Public Shared Function CheckBCDPhone(ByVal ByteValue() As Byte, ByVal StrOption As String, ByVal intStart As Integer, ByVal intLength As Integer, intOptionNumber As Integer) As String
        Dim ByteMask As Integer
        Dim j As Integer
        Dim i As Integer
        Dim intNumberDigits As Integer
        Dim strPrimaryPhone As String = ""

        intNumberDigits = CInt(intLength / 2)

        For i = 0 To intNumberDigits - 1
            ByteMask = 240  'Use the left half of the byte
            ' Each pass of this loop reads one nibble. Mask 240 (0xF0) takes the high half, then
            ' subtracting 225 leaves 15 (0x0F) for the low half. The next subtraction gives -210,
            ' which ends the loop after exactly two passes.
            Do
                j = ByteValue(intStart + i) And ByteMask
                If j > 15 Then
                    ' The masked high nibble is still 16 times its value, so dividing by 16 brings
                    ' it down; byte 0x47 masked gives 64, which becomes 4, and the low pass then
                    ' gives 7.
                    j = CByte(j / 16)
                End If
                If j < 10 Then
                    strPrimaryPhone = strPrimaryPhone & j
                ElseIf j = 10 Then
                    strPrimaryPhone = strPrimaryPhone & "-"
                ElseIf j = 11 Then
                    strPrimaryPhone = strPrimaryPhone & "*"
                ElseIf j = 12 Then
                    strPrimaryPhone = strPrimaryPhone & "#"
                ElseIf j = 15 Then
                    ' Forcing the mask to 15 makes the subtraction below go negative, so the inner
                    ' loop stops. Setting i to the bound makes Next push it past the end, so no
                    ' further bytes are read. An F in a high nibble therefore also skips that
                    ' byte's low nibble.
                    ByteMask = 15
                    i = intNumberDigits
                End If

                ByteMask = ByteMask - 225
            Loop While ByteMask >= 15
        Next i
        If strPrimaryPhone <> StrOption Then
            blnItemsChanged(intOptionNumber) = True
        End If

        Return (strPrimaryPhone)
    End Function
    ''' <summary>
    ''' Uses the same packed nibble layout as CheckBCDPhone but maps 10-15 to uppercase A-F and has
    ''' no terminator, so every nibble of the CInt(intLength / 2) bytes is emitted; bytes 0x1A 0xF0
    ''' with intLength 4 give "1AF0". intLength is a Byte here, so lengths above 255 cannot be
    ''' passed.
    ''' </summary>
    Public Shared Function CheckClientCode(ByVal ByteValue() As Byte, ByVal StrOption As String, ByVal intStart As Integer, ByVal intLength As Byte, intOptionNumber As Integer) As String
        Dim ByteMask As Integer
        Dim j As Integer
        Dim i As Integer
        Dim intNumberDigits As Integer
        Dim strClientCode As String

        strClientCode = ""
        intNumberDigits = CInt(intLength / 2)

        For i = 0 To intNumberDigits - 1
            ByteMask = 240  'Use the left half of the byte
            Do
                j = ByteValue(intStart + i) And ByteMask
                If j > 15 Then
                    j = CInt(j / 16)
                End If
                If j < 10 Then
                    strClientCode = strClientCode & j
                ElseIf j = 10 Then
                    strClientCode = strClientCode & "A"
                ElseIf j = 11 Then
                    strClientCode = strClientCode & "B"
                ElseIf j = 12 Then
                    strClientCode = strClientCode & "C"
                ElseIf j = 13 Then
                    strClientCode = strClientCode & "D"
                ElseIf j = 14 Then
                    strClientCode = strClientCode & "E"
                ElseIf j = 15 Then
                    strClientCode = strClientCode & "F"
                End If
                ByteMask = ByteMask - 225
            Loop While ByteMask >= 15
        Next i

        If strClientCode <> StrOption Then
            blnItemsChanged(intOptionNumber) = True
        End If
        Return (strClientCode)
    End Function

    ''' <summary>
    ''' Uses (intLength / 2) - 1 as the inclusive last index, so intLength 8 covers bytes intStart
    ''' to intStart + 3. Every nibble is emitted as a lowercase hex digit with no terminator; 0xAB
    ''' 0x01 0x00 0xFF gives "ab0100ff". StrOption must therefore be lowercase for an unchanged
    ''' value to leave the flag clear.
    ''' </summary>
    Public Shared Function FncCheckBCDHex(ByVal ByteValue() As Byte, ByVal StrOption As String, ByVal intStart As Integer, ByVal intLength As Integer, intOptionNumber As Integer) As String
        Dim ByteMask As Integer
        Dim j As Integer
        Dim i As Integer
        Dim intNumberDigits As Integer
        Dim strBCDHex As String = ""

        intNumberDigits = CInt((intLength / 2) - 1)

        For i = 0 To intNumberDigits
            ByteMask = 240  'Use the left half of the byte
            Do
                j = ByteValue(intStart + i) And ByteMask
                If j > 15 Then
                    j = CInt(j / 16)
                End If
                If j < 10 Then
                    strBCDHex = strBCDHex & j
                ElseIf j = 10 Then
                    strBCDHex = strBCDHex & "a"
                ElseIf j = 11 Then
                    strBCDHex = strBCDHex & "b"
                ElseIf j = 12 Then
                    strBCDHex = strBCDHex & "c"
                ElseIf j = 13 Then
                    strBCDHex = strBCDHex & "d"
                ElseIf j = 14 Then
                    strBCDHex = strBCDHex & "e"
                ElseIf j = 15 Then
                    strBCDHex = strBCDHex & "f"
                End If
                ByteMask = ByteMask - 225
            Loop While ByteMask >= 15
        Next i

        If strBCDHex <> StrOption Then
            blnItemsChanged(intOptionNumber) = True
        End If
        Return (strBCDHex)
    End Function

#End Region
#Region "Validate User Input Data"

    ''' <summary>
    ''' Accepts text that IsNumeric recognises and CInt converts, including &amp;H forms such as
    ''' &amp;H10 (16), and that lies within MinValue..MaxValue inclusive. Fractions are rounded by
    ''' CInt, so "2.5" becomes "2". Values beyond Integer range make CInt throw OverflowException,
    ''' which is caught so they simply fail. On failure the last edit is undone if possible and the
    ''' text is selected for retyping.
    ''' </summary>
    Public Shared Function ValidateNumber(ByVal oTextBox As TextBox, ByVal MinValue As Integer, ByVal MaxValue As Integer, ByVal ValidationText As String) As Boolean
        Dim blnReturnValue As Boolean = False

        If IsNumeric(oTextBox.Text) Then
            Try
                If CInt(oTextBox.Text) >= MinValue And CInt(oTextBox.Text) <= MaxValue Then
                    blnReturnValue = True
                End If
            Catch ex As OverflowException
            End Try
        End If

        If blnReturnValue = False Then
            MessageBox.Show(ValidationText, LocRM.GetString("Error"), MessageBoxButtons.OK, MessageBoxIcon.Information)
            With oTextBox
                If .CanUndo Then
                    ' Undo restores the text from before the last edit, and ClearUndo then stops a
                    ' second Undo from bringing the rejected text back. If nothing can be undone,
                    ' the rejected text stays and is only selected.
                    .Undo()
                    .ClearUndo()
                End If
                .SelectAll()
            End With
        Else
            oTextBox.Text = CInt(oTextBox.Text).ToString    'Use this to convert from hex to decimal
        End If

        Return blnReturnValue
    End Function

    ''' <summary>
    ''' Same check as the first overload, but a failed entry is replaced by strOriginalValue instead
    ''' of being undone, so the box returns to the caller's known value whatever the edit history.
    ''' </summary>
    Public Shared Function ValidateNumber(ByVal oTextBox As TextBox, ByVal MinValue As Integer, ByVal MaxValue As Integer, ByVal ValidationText As String, ByVal strOriginalValue As String) As Boolean
        Dim blnReturnValue As Boolean = False
        If IsNumeric(oTextBox.Text) Then
            Try
                If CInt(oTextBox.Text) >= MinValue And CInt(oTextBox.Text) <= MaxValue Then
                    blnReturnValue = True
                End If
            Catch ex As OverflowException
            End Try
        End If

        If blnReturnValue = False Then
            MessageBox.Show(ValidationText, LocRM.GetString("Error"), MessageBoxButtons.OK, MessageBoxIcon.Information)
            With oTextBox
                ' The undo buffer is cleared before the reset so Undo cannot bring back the
                ' rejected text.
                If .CanUndo Then .ClearUndo()
                .Text = strOriginalValue
                .SelectAll()
            End With
        Else
            oTextBox.Text = CInt(oTextBox.Text).ToString    'Use this to convert from hex to decimal
        End If

        Return blnReturnValue
    End Function


    ''' <summary>
    ''' Parses once into intTextBoxValue and, on success, pads with leading zeros to DisplayLength
    ''' digits using the D format. For example, 7 with DisplayLength 3 becomes "007", while 1234
    ''' with DisplayLength 3 stays "1234", since D only pads.
    ''' </summary>
    Public Shared Function ValidateNumber(ByVal oTextBox As TextBox, ByVal MinValue As Integer, ByVal MaxValue As Integer, ByVal ValidationText As String, ByVal strOriginalValue As String, ByVal DisplayLength As Integer) As Boolean
        Dim blnReturnValue As Boolean = False
        Dim intTextBoxValue As Integer
        If IsNumeric(oTextBox.Text) Then
            Try
                intTextBoxValue = CInt(oTextBox.Text)
                If intTextBoxValue >= MinValue And intTextBoxValue <= MaxValue Then
                    blnReturnValue = True
                End If
            Catch ex As OverflowException
            End Try
        End If

        If blnReturnValue = False Then
            MessageBox.Show(ValidationText, LocRM.GetString("Error"), MessageBoxButtons.OK, MessageBoxIcon.Information)
            With oTextBox
                If .CanUndo Then .ClearUndo()
                .Text = strOriginalValue
                .SelectAll()
            End With
        Else
            oTextBox.Text = intTextBoxValue.ToString("D" & DisplayLength.ToString)
        End If

        Return blnReturnValue
    End Function
    ''' <summary>
    ''' Differs from the string-original overload only in formatting the Integer fallback with
    ''' ToString. With Option Strict On, VB separates this overload from the multiple-of overload by
    ''' parameter order: this one takes the message before the integer.
    ''' </summary>
    Public Shared Function ValidateNumber(ByVal oTextBox As TextBox, ByVal MinValue As Integer, ByVal MaxValue As Integer, ByVal ValidationText As String, ByVal intOriginalValue As Integer) As Boolean
        Dim blnReturnValue As Boolean = False
        If IsNumeric(oTextBox.Text) Then
            Try
                If CInt(oTextBox.Text) >= MinValue And CInt(oTextBox.Text) <= MaxValue Then
                    blnReturnValue = True
                End If
            Catch ex As OverflowException
            End Try
        End If

        If blnReturnValue = False Then
            MessageBox.Show(ValidationText, LocRM.GetString("Error"), MessageBoxButtons.OK, MessageBoxIcon.Information)
            With oTextBox
                If .CanUndo Then .ClearUndo()
                .Text = intOriginalValue.ToString
                .SelectAll()
            End With
        Else
            oTextBox.Text = CInt(oTextBox.Text).ToString    'Use this to convert from hex to decimal
        End If

        Return blnReturnValue
    End Function

    ''' <summary>
    ''' Also requires an exact multiple of intMultiple; with range 0..1000 and multiple 50, 150
    ''' passes and 125 fails. intMultiple must be nonzero, because Mod by zero throws
    ''' DivideByZeroException and only OverflowException is caught. On failure the text is selected
    ''' only when an undo was possible.
    ''' </summary>
    Public Shared Function ValidateNumber(ByVal oTextBox As TextBox, ByVal MinValue As Integer, ByVal MaxValue As Integer, ByVal intMultiple As Integer, ByVal ValidationText As String) As Boolean
        Dim blnReturnValue As Boolean = False
        Dim intCheck As Integer
        If IsNumeric(oTextBox.Text) Then
            Try
                intCheck = CInt(oTextBox.Text)
                If intCheck >= MinValue And CInt(oTextBox.Text) <= MaxValue Then
                    If (intCheck Mod intMultiple) = 0 Then
                        blnReturnValue = True
                    End If
                End If
            Catch ex As OverflowException
            End Try
        End If

        If blnReturnValue = False Then
            MessageBox.Show(ValidationText, LocRM.GetString("Error"), MessageBoxButtons.OK, MessageBoxIcon.Information)
            With oTextBox
                If .CanUndo Then
                    .Undo()
                    .ClearUndo()
                    .SelectAll()
                End If
            End With
        Else
            oTextBox.Text = CInt(oTextBox.Text).ToString    'Use this to convert from hex to decimal
        End If

        Return blnReturnValue
    End Function

    ''' <summary>
    ''' Requires exactly intLength characters, each a decimal digit or, when blnHexDigits is set,
    ''' B-F in either case; the character class leaves out A. Characters are tested from the last
    ''' one back using Mid's 1-based index, stopping at the first miss. A failure reports the
    ''' required length and reverts to strOriginalValue; a pass stores the text uppercased, so
    ''' "12bf" becomes "12BF".
    ''' </summary>
    Friend Shared Function ValidateClientAccountNumber(ByVal oTextBox As TextBox, ByVal intLength As Integer, ByVal blnHexDigits As Boolean, ByVal strOriginalValue As String) As Boolean
        Dim blnReturnValue As Boolean = True
        Dim strTextBoxValue As String
        Dim intStrLength As Integer
        Dim strDigits As String

        If blnHexDigits Then
            strDigits = "[0-9B-Fb-f]"
        Else
            strDigits = "[0-9]"
        End If
        strTextBoxValue = oTextBox.Text
        intStrLength = strTextBoxValue.Length
        If intStrLength <> intLength Then
            blnReturnValue = False
        Else
            Do While intStrLength > 0
                If Not (Mid(strTextBoxValue, intStrLength, 1) Like strDigits) Then
                    blnReturnValue = False
                    Exit Do
                End If

                intStrLength -= 1
            Loop
        End If

        If Not blnReturnValue Then
            If blnHexDigits Then
                MessageBox.Show(LocRM.GetString("ClientAccountNumberMustBe") & " " & intLength & " " & LocRM.GetString("IncludeDigits0-9AndB-F"), LocRM.GetString("Error"), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show(LocRM.GetString("ClientAccountNumberMustBe") & " " & intLength & " " & LocRM.GetString("IncludeDigits0-9"), LocRM.GetString("Error"), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            With oTextBox
                If .CanUndo Then .ClearUndo()
                .Text = strOriginalValue
                .SelectAll()
            End With
        Else
            oTextBox.Text = strTextBoxValue.ToUpper
        End If
        Return blnReturnValue
    End Function

    ''' <summary>
    ''' Allows up to intLength characters from 0-9, '*', '#' and '-', so shorter and empty entries
    ''' pass; a hyphen placed last in a Like list matches itself. A pass leaves the text exactly as
    ''' typed.
    ''' </summary>
    Public Shared Function ValidatePhoneNumber(ByVal oTextBox As TextBox, ByVal intLength As Integer, ByVal strOriginalValue As String) As Boolean
        Dim blnReturnValue As Boolean = True
        Dim strTextBoxValue As String
        Dim intStrLength As Integer

        strTextBoxValue = oTextBox.Text
        intStrLength = strTextBoxValue.Length
        If intStrLength > intLength Then
            blnReturnValue = False
        Else
            Do While intStrLength > 0
                If Not (Mid(strTextBoxValue, intStrLength, 1) Like "[0-9*#-]") Then
                    blnReturnValue = False
                    Exit Do
                End If

                intStrLength -= 1
            Loop
        End If

        If Not blnReturnValue Then
            MessageBox.Show(LocRM.GetString("PhoneNumberInvalid") & " " & intLength & ".", LocRM.GetString("Error"), MessageBoxButtons.OK, MessageBoxIcon.Information)
            With oTextBox
                If .CanUndo Then .ClearUndo()
                .Text = strOriginalValue
                .SelectAll()
            End With
        End If
        Return blnReturnValue
    End Function
    Public Shared Function ValidatePhoneNumberOrIPAddressX(ByVal oTextBox As TextBox, ByVal intLength As Integer, ByVal strOriginalValue As String) As Boolean
        Dim blnReturnValue As Boolean = True
        Dim strTextBoxValue As String
        Dim intDotCount As Integer = 0
        Dim intHashCount As Integer = 0
        Dim blnHasPort As Boolean = False
        Dim blnIPInRange As Boolean

        strTextBoxValue = oTextBox.Text.Trim
        If strTextBoxValue.Length > intLength Then
            blnReturnValue = False
        End If
        For i As Integer = 0 To strTextBoxValue.Length - 1
            If Not strTextBoxValue(i) Like "[0-9.:*#-]" Then
                blnReturnValue = False
                Exit For
            ElseIf strTextBoxValue(i) = "*"c Then
                Continue For
            ElseIf strTextBoxValue(i) = "."c Then
                ' A dot after a '#' stops the scan; with both counts above zero, the check after
                ' the loop then fails it.
                intDotCount += 1
                If intHashCount > 0 Then
                    Exit For
                End If
                Continue For
            ElseIf strTextBoxValue(i) = ":"c Then
                If intDotCount = 3 Then
                    blnHasPort = True
                    intDotCount = 4 '4 indicates we have found 3 dots and a colon
                    Continue For
                Else
                    blnHasPort = False
                    blnReturnValue = False
                    intDotCount = 4
                    Exit For
                End If
            ElseIf strTextBoxValue(i) = "#"c Then
            Else
                'digit or - is OK
                Continue For
            End If

            ' Only '#' reaches this point, and a '#' after any dot stops the scan for the same
            ' reason.
            intHashCount += 1
            If intDotCount > 0 Then
                '# digit is illegal if ':' preceeds it
                Exit For
            End If
        Next
        If intDotCount > 0 AndAlso intHashCount > 0 Then
            '# digit is illegal if ':' preceeds it
            blnReturnValue = False
        End If
        If intDotCount > 0 Then
            If blnHasPort = False Then
                blnReturnValue = False
            End If
        End If

        If blnHasPort AndAlso intDotCount <> 4 Then
            'invalid IP Address
            blnHasPort = False
            blnReturnValue = False
        End If
        blnIPInRange = False
        If blnHasPort Then
            If Not CheckIPAddress(strTextBoxValue) Then
                blnReturnValue = False
                ' Marks that the layout was right but a field was out of range, which picks the
                ' more specific message below.
                blnIPInRange = True
            End If
        End If

        If Not blnReturnValue Then
            If blnIPInRange Then
                MessageBox.Show("The IP Address is invalid." & vbNewLine & "Each octect must ben in the range of 0 to 255." & vbNewLine & "The port number must be in the range of 0 to 65536.", "IP Address Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("The Phone Number or IP Address is invalid." & vbNewLine & "It may only include digits 0-9." & vbNewLine & "Phone numbers may also include *, # and -." & vbNewLine & "IP Addresses must contain 3 dots (.) and one colon (:) followed by a port number." & vbNewLine & "Maximum length is " & intLength & ".", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            With oTextBox
                If .CanUndo Then .ClearUndo()
                .Text = strOriginalValue
                .SelectAll()
            End With
        Else
            ' On success the trimmed text is written back, removing surrounding spaces.
            oTextBox.Text = strTextBoxValue
        End If
        Return blnReturnValue
    End Function
    Public Shared Function ValidatePhoneNumberOrIPAddress(ByVal oTextBox As TextBox, ByVal intLength As Integer, ByVal strOriginalValue As String) As Boolean
        Dim blnReturnValue As Boolean = True
        Dim strTextBoxValue As String
        Dim intDotCount As Integer = 0
        Dim intColonCount As Integer = 0
        Dim intHashCount As Integer = 0
        Dim blnHasPort As Boolean = False
        Dim blnIPInRange As Boolean

        strTextBoxValue = oTextBox.Text.Trim
        If strTextBoxValue.Length > intLength Then
            blnReturnValue = False
        End If
        For i As Integer = 0 To strTextBoxValue.Length - 1
            If Not strTextBoxValue(i) Like "[0-9.:*#-]" Then
                blnReturnValue = False
                Exit For
            End If
            Select Case strTextBoxValue(i)
                Case "."c
                    intDotCount += 1    'this is a valid IP separator/phone number digit
                    intColonCount += 1
                Case ":"c
                    intColonCount += 1
                    If intDotCount = 3 Then
                        blnHasPort = True
                        intDotCount = 4 '4 indicates we have found 3 dots and a colon
                    Else
                        blnHasPort = False
                        blnReturnValue = False
                        intDotCount = 5
                    End If
                Case "*"c
                    intHashCount += 1
                    intDotCount += 1
                Case "#"c
                    'increment hash (deleted digit) count
                    intHashCount += 1
                    ' A '#' after three separators plays the colon; anywhere else it is a phone
                    ' digit, so blnHasPort is cleared without failing.
                    If intDotCount = 3 Then
                        blnHasPort = True
                        intDotCount = 4 '4 indicates we have found 3 dots and a colon
                    Else
                        blnHasPort = False
                        intDotCount = 5
                    End If
            End Select
        Next
        ' Any separator after the port marker leaves intDotCount above 4, so only three separators
        ' followed by one port marker count as an address.
        If intDotCount <> 4 Then
            'invalid IP Address
            blnHasPort = False
        End If

        'At this point we recognise that we have a phone number or an IP address with port #
        'If hash (deleted digits for unknown reasons), replace with the relevant character
        If blnHasPort AndAlso intHashCount > 0 Then
            ' The rewrite happens only for a recognised address, so a phone number keeps its '*'
            ' and '#'.
            strTextBoxValue = strTextBoxValue.Replace("*"c, "."c)
            strTextBoxValue = strTextBoxValue.Replace("#"c, ":"c)
        End If

        If intColonCount > 0 AndAlso intHashCount > 0 AndAlso Not blnHasPort Then
            '# digit is illegal if ':' digit (eg for port) preceeds it
            blnReturnValue = False
        End If

        ' Because intColonCount includes dots, a phone entry containing any '.' fails here.
        If intColonCount > 0 AndAlso Not blnHasPort Then
            blnReturnValue = False
        End If
        blnIPInRange = False
        If blnHasPort Then
            If Not CheckIPAddress(strTextBoxValue) Then
                blnReturnValue = False
                blnIPInRange = True
            End If
        End If
        If Not blnReturnValue Then
            If blnIPInRange Then
                MessageBox.Show("The IP Address is invalid." & vbNewLine & "Each octect must ben in the range of 0 to 255." & vbNewLine & "The port number must be in the range of 0 to 65536.", "IP Address Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("The Phone Number or IP Address is invalid." & vbNewLine & "It may only include digits 0-9." & vbNewLine & "Phone numbers may also include *, # and -." & vbNewLine & "IP Addresses must contain 3 dots (.) and one colon (:) followed by a port number." & vbNewLine & "Maximum length is " & intLength & ".", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            With oTextBox
                If .CanUndo Then .ClearUndo()
                .Text = strOriginalValue
                .SelectAll()
            End With
        Else
            ' On success the text becomes the trimmed value, rewritten for addresses.
            oTextBox.Text = strTextBoxValue
        End If
        Return blnReturnValue
    End Function
    Private Shared Function CheckIPAddress(ByVal IPAddress As String) As Boolean
        'This function is called when it is known that an
        'IP has been assigned AND is in a valid format
        'eg 255.255.255.255:255 or IPAddress.Port
        'Here we are checking to see that each octect is in
        'the range 0-255 and that Port is 0-65535
        Dim byteIPGrp(3) As Byte
        Dim byteOctect As Byte
        Dim octectPort As UInt16
        Dim i As Integer = 0
        Dim strIPDetails() As String
        ' Splitting on both '.' and ':' yields the four octet fields followed by the port at index
        ' 4. Callers reach this point only after counting three dots and one port separator, which
        ' gives exactly five fields.
        strIPDetails = IPAddress.Split({"."c, ":"c}, StringSplitOptions.None)
        For i = 0 To 3
            ' An empty octet is read as 0, so "1..2.3:80" passes, while Byte.TryParse rejects
            ' anything non-numeric or above 255, such as "256".
            If strIPDetails(i) = String.Empty Then strIPDetails(i) = "0"
            If Byte.TryParse(strIPDetails(i), byteOctect) = False Then
                Return False
            Else
                byteIPGrp(i) = byteOctect
            End If

        Next
        ' When the For loop finishes, i is left at 4, so this line and the TryParse below both
        ' address the port field; an empty port counts as 0.
        If strIPDetails(4) = String.Empty Then strIPDetails(i) = "0"
        If UInt16.TryParse(strIPDetails(i), octectPort) = False Then
            Return False
        Else
            Return True
        End If

    End Function
#End Region
End Class
