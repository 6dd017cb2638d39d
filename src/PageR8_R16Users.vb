' Edits the user table for one customer: fifteen user rows plus an installer code, which is held
' as row 16. On load the designer controls are mapped into index-based arrays, each row is read
' from tblR8_R16Users, and options flagged by CheckData are shown in red. Edits reach the byte and
' string arrays through Validating and Validated handlers, which also set blnDataChanged.
' SaveFormData forces any pending validation and then writes all sixteen rows back. DisplayUser
' turns a row's stored type into label text and enabled states, and each path that changes a row's
' type calls it afterwards.
Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Drawing.Color

Public Class PageR8_R16Users

#Region "Variables"

    ''' <summary>
    ''' Set by every Validated handler and by erase, and cleared after a load or save, so
    ''' SaveFormData only writes when something was edited since then.
    ''' </summary>
    Dim blnDataChanged As Boolean
    ''' <summary>
    ''' RefreshFormData does nothing until this is set, so a refresh requested before Load has run
    ''' cannot touch arrays that are still empty.
    ''' </summary>
    Dim blnFormLoaded As Boolean

    ''' <summary>
    ''' The five operation entries, with values 0 to 4, built once and added to a row's combo box
    ''' whenever that row holds a non-keypad type.
    ''' </summary>
    Dim oUserOperation(4) As Object

    ''' <summary>
    ''' Control arrays are indexed by user number, so slot 0 is never filled; slot 16 is the
    ''' installer code.
    ''' </summary>
    Dim lblUsers(16) As Label
    Dim lblCodeOption(16) As Label

    ''' <summary>
    ''' Name, type and operation controls exist only for users 1 to 15, and the operation combo and
    ''' erase button only for 2 to 15.
    ''' </summary>
    Dim txtUserName(15) As TextBox
    Dim lblUserType(15) As Label
    Dim cboUserOperation(15) As ComboBox
    Dim txtUserCode(16) As TextBox
    Dim btnErase(15) As Button

    ''' <summary>
    ''' Working copy of each row's stored values, filled from the database and written back by
    ''' UpdateDatabase; the text boxes display these but are not the source that gets saved for
    ''' codes.
    ''' </summary>
    Dim bytUserType(15) As Byte
    Dim bytUserOperation(15) As Byte
    ''' <summary>
    ''' Holds the last code that passed CheckUserCode for each row, including the installer code in
    ''' slot 16; it is also what uniqueness checks compare against.
    ''' </summary>
    Dim strUserCode(16) As String

#End Region

#Region "Initialisation"

    Private Sub PageR8_R16Users_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        CType(Me.picRadioKey4Button.Image, Bitmap).MakeTransparent()

        blnFormLoaded = True

        ' The arrays must be filled before handlers are attached and before any data is shown,
        ' because every later step reaches controls by index.
        setControlIndexes()
        setValidatedEventHandler()

        ' Must run before RefreshFormData, since DisplayUser adds oUserOperation to the combo
        ' boxes for non-keypad rows.
        setComboBoxItems()

        RefreshFormData()

        ' CheckChanges only recolours controls, so running it after the data load leaves the
        ' loaded values untouched.
        CheckChanges()

    End Sub

    Private Sub setControlIndexes()

        lblUsers(1) = lblUser1
        lblUsers(2) = lblUser2
        lblUsers(3) = lblUser3
        lblUsers(4) = lblUser4
        lblUsers(5) = lblUser5
        lblUsers(6) = lblUser6
        lblUsers(7) = lblUser7
        lblUsers(8) = lblUser8
        lblUsers(9) = lblUser9
        lblUsers(10) = lblUser10
        lblUsers(11) = lblUser11
        lblUsers(12) = lblUser12
        lblUsers(13) = lblUser13
        lblUsers(14) = lblUser14
        lblUsers(15) = lblUser15
        lblUsers(16) = lblInstallerCode

        txtUserName(1) = txtUserName1
        txtUserName(2) = txtUserName2
        txtUserName(3) = txtUserName3
        txtUserName(4) = txtUserName4
        txtUserName(5) = txtUserName5
        txtUserName(6) = txtUserName6
        txtUserName(7) = txtUserName7
        txtUserName(8) = txtUserName8
        txtUserName(9) = txtUserName9
        txtUserName(10) = txtUserName10
        txtUserName(11) = txtUserName11
        txtUserName(12) = txtUserName12
        txtUserName(13) = txtUserName13
        txtUserName(14) = txtUserName14
        txtUserName(15) = txtUserName15

        lblUserType(1) = lblUser1Type
        lblUserType(2) = lblUser2Type
        lblUserType(3) = lblUser3Type
        lblUserType(4) = lblUser4Type
        lblUserType(5) = lblUser5Type
        lblUserType(6) = lblUser6Type
        lblUserType(7) = lblUser7Type
        lblUserType(8) = lblUser8Type
        lblUserType(9) = lblUser9Type
        lblUserType(10) = lblUser10Type
        lblUserType(11) = lblUser11Type
        lblUserType(12) = lblUser12Type
        lblUserType(13) = lblUser13Type
        lblUserType(14) = lblUser14Type
        lblUserType(15) = lblUser15Type

        cboUserOperation(2) = cboUser2Operation
        cboUserOperation(3) = cboUser3Operation
        cboUserOperation(4) = cboUser4Operation
        cboUserOperation(5) = cboUser5Operation
        cboUserOperation(6) = cboUser6Operation
        cboUserOperation(7) = cboUser7Operation
        cboUserOperation(8) = cboUser8Operation
        cboUserOperation(9) = cboUser9Operation
        cboUserOperation(10) = cboUser10Operation
        cboUserOperation(11) = cboUser11Operation
        cboUserOperation(12) = cboUser12Operation
        cboUserOperation(13) = cboUser13Operation
        cboUserOperation(14) = cboUser14Operation
        cboUserOperation(15) = cboUser15Operation

        lblCodeOption(1) = lblUserCode1
        lblCodeOption(2) = lblUserCode2
        lblCodeOption(3) = lblUserCode3
        lblCodeOption(4) = lblUserCode4
        lblCodeOption(5) = lblUserCode5
        lblCodeOption(6) = lblUserCode6
        lblCodeOption(7) = lblUserCode7
        lblCodeOption(8) = lblUserCode8
        lblCodeOption(9) = lblUserCode9
        lblCodeOption(10) = lblUserCode10
        lblCodeOption(11) = lblUserCode11
        lblCodeOption(12) = lblUserCode12
        lblCodeOption(13) = lblUserCode13
        lblCodeOption(14) = lblUserCode14
        lblCodeOption(15) = lblUserCode15
        lblCodeOption(16) = lblInstallerCode

        txtUserCode(1) = txtUser1Code
        txtUserCode(2) = txtUser2Code
        txtUserCode(3) = txtUser3Code
        txtUserCode(4) = txtUser4Code
        txtUserCode(5) = txtUser5Code
        txtUserCode(6) = txtUser6Code
        txtUserCode(7) = txtUser7Code
        txtUserCode(8) = txtUser8Code
        txtUserCode(9) = txtUser9Code
        txtUserCode(10) = txtUser10Code
        txtUserCode(11) = txtUser11Code
        txtUserCode(12) = txtUser12Code
        txtUserCode(13) = txtUser13Code
        txtUserCode(14) = txtUser14Code
        txtUserCode(15) = txtUser15Code
        txtUserCode(16) = txtInstallerCode

        btnErase(2) = btnUser2Erase
        btnErase(3) = btnUser3Erase
        btnErase(4) = btnUser4Erase
        btnErase(5) = btnUser5Erase
        btnErase(6) = btnUser6Erase
        btnErase(7) = btnUser7Erase
        btnErase(8) = btnUser8Erase
        btnErase(9) = btnUser9Erase
        btnErase(10) = btnUser10Erase
        btnErase(11) = btnUser11Erase
        btnErase(12) = btnUser12Erase
        btnErase(13) = btnUser13Erase
        btnErase(14) = btnUser14Erase
        btnErase(15) = btnUser15Erase

        ' Each control keeps its row number in Tag so the shared handlers can find their row from
        ' sender alone. User 1 has no operation combo and no erase button, so the loop starts at
        ' 2.
        For intRow As Integer = 2 To 15
            btnErase(intRow).Tag = intRow
            cboUserOperation(intRow).Tag = intRow
        Next

        For intRow As Integer = 1 To 16
            txtUserCode(intRow).Tag = intRow
        Next

    End Sub

    Friend Sub SaveFormData()

        ' Validation has to finish first, because the last edited control only updates the arrays
        ' and blnDataChanged in its Validated handler.
        EnsureValidate()

        If blnDataChanged Then
            UpdateDatabase()
        End If

        blnDataChanged = False

    End Sub

    Private Sub EnsureValidate()

        'If there is an activeControl, force validation by moving focus
        'Notes:
        'Validation of activeControl is triggered
        'Len(Me.ActiveControl.Name) = 0 when form first load
        'Thus, must check for null activeControl

        If Not Me.ActiveControl Is Nothing Then
            ' Focus goes to two different name boxes, which are never disabled, so whichever
            ' control is active loses focus at least once and its Validating and Validated events
            ' run. If Validating cancels, Validated does not run and the last accepted code in
            ' strUserCode is what gets saved.
            txtUserName2.Focus()
            txtUserName1.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Attaches the shared Validated handlers by array index: names and codes for rows 1 to 15,
    ''' combos for rows 2 to 15, and the installer code box separately.
    ''' </summary>
    Private Sub setValidatedEventHandler()
        For intRow As Integer = 1 To 15
            AddHandler txtUserName(intRow).Validated, AddressOf txtUserName_Validated
            AddHandler txtUserCode(intRow).Validated, AddressOf txtUserCode_Validated
            If intRow > 1 Then
                AddHandler cboUserOperation(intRow).Validated, AddressOf cboUserOperation_Validated
            End If
        Next
        AddHandler txtUserCode(16).Validated, AddressOf txtUserCode_Validated
    End Sub

    Private Sub txtUserName_Validated(sender As Object, e As EventArgs) Handles txtUserName1.Validated, txtUserName2.Validated, txtUserName3.Validated, txtUserName4.Validated, txtUserName5.Validated, txtUserName6.Validated, txtUserName7.Validated, txtUserName8.Validated, txtUserName9.Validated, txtUserName10.Validated, txtUserName11.Validated, txtUserName12.Validated, txtUserName13.Validated, txtUserName14.Validated, txtUserName15.Validated
        blnDataChanged = True
    End Sub

    Private Sub cboUserOperation_Validated(sender As Object, e As EventArgs) Handles cboUser2Operation.Validated, cboUser3Operation.Validated, cboUser4Operation.Validated, cboUser5Operation.Validated, cboUser6Operation.Validated, cboUser7Operation.Validated, cboUser8Operation.Validated, cboUser9Operation.Validated, cboUser10Operation.Validated, cboUser11Operation.Validated, cboUser12Operation.Validated, cboUser13Operation.Validated, cboUser14Operation.Validated, cboUser15Operation.Validated
        ' The row comes from Tag; the chosen ListItemNumeric's Value is stored as the row's
        ' operation byte, for example Duress stores 1.
        Dim intRow As Integer = CInt(CType(sender, ComboBox).Tag)
        bytUserOperation(intRow) = CByte(CType(cboUserOperation(intRow).SelectedItem, ListItemNumeric).Value)
        blnDataChanged = True
    End Sub

    Private Sub txtUserCode_Validating(sender As Object, e As CancelEventArgs) Handles txtUser1Code.Validating, txtUser2Code.Validating, txtUser3Code.Validating, txtUser4Code.Validating, txtUser5Code.Validating, txtUser6Code.Validating, txtUser7Code.Validating, txtUser8Code.Validating, txtUser9Code.Validating, txtUser10Code.Validating, txtUser11Code.Validating, txtUser12Code.Validating, txtUser13Code.Validating, txtUser14Code.Validating, txtUser15Code.Validating, txtInstallerCode.Validating
        Dim intUserNumber As Integer = CInt(CType(sender, TextBox).Tag)

        ' When the code fails, cancelling keeps focus in the box. The text is put back to the last
        ' accepted code and selected, so what is shown never disagrees with strUserCode.
        If Not CheckUserCode(intUserNumber) Then
            e.Cancel = True
            txtUserCode(intUserNumber).Text = strUserCode(intUserNumber)
            txtUserCode(intUserNumber).SelectAll()
        End If
    End Sub

    Private Sub txtUserCode_Validated(sender As Object, e As EventArgs) Handles txtUser1Code.Validated, txtUser2Code.Validated, txtUser3Code.Validated, txtUser4Code.Validated, txtUser5Code.Validated, txtUser6Code.Validated, txtUser7Code.Validated, txtUser8Code.Validated, txtUser9Code.Validated, txtUser10Code.Validated, txtUser11Code.Validated, txtUser12Code.Validated, txtUser13Code.Validated, txtUser14Code.Validated, txtUser15Code.Validated, txtInstallerCode.Validated
        'Use tag to store control's index; otherwise index lost when switching between pages

        Dim intRow As Integer = CInt(CType(sender, TextBox).Tag)
        ' Only codes that passed Validating get here, so strUserCode always holds accepted values.
        strUserCode(intRow) = txtUserCode(intRow).Text
        ' Typing a code is only possible for rows whose box DisplayUser left enabled (type 0 or
        ' 254), so emptying it makes the row unprogrammed and filling it makes it a keypad code.
        ' Row 16 has no type.
        If intRow <= 15 Then
            If strUserCode(intRow) = "" Then
                bytUserType(intRow) = 0
            Else
                bytUserType(intRow) = 254
            End If
            DisplayUser(intRow)
        End If

        blnDataChanged = True
    End Sub

    Private Sub setComboBoxItems()
        ' The display text comes from the localised resources; the number is the byte stored in
        ' bytUserOperation when that entry is chosen.
        oUserOperation(0) = New ListItemNumeric(LocRM.GetString("Panic"), 0)
        oUserOperation(1) = New ListItemNumeric(LocRM.GetString("Duress"), 1)
        oUserOperation(2) = New ListItemNumeric(LocRM.GetString("Medical"), 2)
        oUserOperation(3) = New ListItemNumeric(LocRM.GetString("IgnorPanic"), 3)
        oUserOperation(4) = New ListItemNumeric(LocRM.GetString("Doorbell"), 4)
    End Sub

    Private Sub DisplayUser(intUserNumber As Integer)
        Dim strUserType As String

        If intUserNumber <= 15 Then
            ' Unknown type bytes give an empty label; the second Select below still treats them
            ' like the radio types and disables the code box.
            Select Case bytUserType(intUserNumber)
                Case 0
                    strUserType = LocRM.GetString("Unprogrammed")
                Case 5
                    strUserType = LocRM.GetString("RadioKey3Button")
                Case 7
                    strUserType = LocRM.GetString("RadioPanicButton")
                Case 8
                    strUserType = LocRM.GetString("RadioKey4Button")
                Case 254
                    strUserType = LocRM.GetString("KeypadCode")
                Case Else
                    strUserType = ""
            End Select

            lblUserType(intUserNumber).Text = strUserType

            Select Case bytUserType(intUserNumber)
                Case 0 'Unprogrammed
                    ' An unprogrammed row shows its code box (normally empty) so a code can be
                    ' typed. There is nothing to erase, so the erase button is disabled.
                    txtUserCode(intUserNumber).Text = strUserCode(intUserNumber)
                    txtUserCode(intUserNumber).Enabled = True
                    If intUserNumber > 1 Then
                        cboUserOperation(intUserNumber).Items.Clear()
                        cboUserOperation(intUserNumber).Text = ""
                        cboUserOperation(intUserNumber).Enabled = False
                        btnErase(intUserNumber).Enabled = False
                    End If
                Case 254 'Keypad Code
                    txtUserCode(intUserNumber).Text = strUserCode(intUserNumber)
                    txtUserCode(intUserNumber).Enabled = True
                    If intUserNumber > 1 Then
                        cboUserOperation(intUserNumber).Items.Clear()
                        cboUserOperation(intUserNumber).Text = ""
                        cboUserOperation(intUserNumber).Enabled = False
                        btnErase(intUserNumber).Enabled = True
                    End If
                ' Radio types (5, 7, 8 or any other non-zero value except 254) have no typed code,
                ' so the code box is cleared and locked. Only these rows offer the operation list;
                ' the stored byte is handed to FindComboItem to pick the shown entry.
                Case Else
                    txtUserCode(intUserNumber).Text = ""
                    txtUserCode(intUserNumber).Enabled = False
                    If intUserNumber > 1 Then
                        cboUserOperation(intUserNumber).Items.Clear()
                        cboUserOperation(intUserNumber).Items.AddRange(oUserOperation)
                        FindComboItem(cboUserOperation(intUserNumber), bytUserOperation(intUserNumber))
                        cboUserOperation(intUserNumber).Enabled = True
                        btnErase(intUserNumber).Enabled = True
                    End If
            End Select
        Else
            ' The installer code row has only a code box to refresh.
            txtUserCode(intUserNumber).Text = strUserCode(intUserNumber)
        End If
    End Sub

    Public Sub RefreshFormData()

        'If user tries to navigate away before form is fully loaded
        If Not blnFormLoaded Then
            Exit Sub
        End If

        Dim sConnString As String
        Dim oCommand As OleDbCommand = Nothing
        Dim oReader As OleDbDataReader = Nothing

        sConnString = clsDatabase.ConnectStringBuild()

        Try

            oCommand = New OleDbCommand
            oCommand.Connection = New OleDbConnection(sConnString)
            oCommand.Connection.Open()

            ' One SELECT per user number. A row with no record leaves that row's arrays and
            ' controls as they were.
            For intRow As Integer = 1 To 16 'Last record is Installer Code
                oCommand.CommandText = "SELECT * from tblR8_R16Users" & " WHERE CustomerID = " & Globals.cCustomer.CustomerID.ToString & " AND UserNumber = " & intRow.ToString
                oReader = oCommand.ExecuteReader()

                If oReader.Read Then
                    ' The installer record supplies only its code; its name, type and operation
                    ' columns are not read.
                    If intRow <= 15 Then
                        txtUserName(intRow).Text = oReader("UserName").ToString
                        bytUserType(intRow) = CByte(oReader("UserType"))
                        bytUserOperation(intRow) = CByte(oReader("UserOperation"))
                    End If
                    strUserCode(intRow) = oReader("UserCode").ToString

                    DisplayUser(intRow)
                End If

                ' The reader must be closed before the same command and connection can run the
                ' next row's query.
                oReader.Close()

            Next

            oCommand.Connection.Close()

        Catch ex As OleDb.OleDbException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SQL Error")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        Finally
            ' The Finally block closes the reader and connection if an exception left them open;
            ' after a normal run they are already closed.
            If oReader IsNot Nothing AndAlso Not oReader.IsClosed Then oReader.Close()
            If oCommand IsNot Nothing AndAlso oCommand.Connection IsNot Nothing Then oCommand.Connection.Close()
        End Try

        ' Cleared even when an error occurred, so a failed load is never saved back as an edit.
        blnDataChanged = False

    End Sub

    Private Sub UpdateDatabase()
        Dim sConnString As String
        Dim oCommand As OleDbCommand = Nothing
        Dim strSQL As String

        sConnString = clsDatabase.ConnectStringBuild()

        Try

            oCommand = New OleDbCommand
            oCommand.Connection = New OleDbConnection(sConnString)
            oCommand.Connection.Open()

            For intRow As Integer = 1 To 16
                ' The command is reused for every row, so the parameters from the previous row
                ' must be removed first.
                oCommand.Parameters.Clear()
                strSQL = "UPDATE tblR8_R16Users SET UserCode = ?"
                ' OleDb binds ? placeholders by position, so UserCode must be added before
                ' UserName to match the SQL text. If() turns a code that was never loaded
                ' (Nothing) into an empty string.
                oCommand.Parameters.AddWithValue("@UserCode", If(strUserCode(intRow), ""))

                If intRow <= 15 Then
                    ' The type and operation bytes are written into the SQL text as numbers, while
                    ' the name goes through a parameter.
                    strSQL = strSQL & ", UserName = ?, UserType = " & bytUserType(intRow).ToString & ", UserOperation = " & bytUserOperation(intRow).ToString
                    oCommand.Parameters.AddWithValue("@UserName", txtUserName(intRow).Text)
                End If

                strSQL &= " WHERE CustomerID = " & Globals.cCustomer.CustomerID.ToString & " AND UserNumber = " & intRow.ToString
                oCommand.CommandText = strSQL

                ' Each row must match exactly one record. A failed row shows a message, but the
                ' loop goes on to the remaining rows.
                If oCommand.ExecuteNonQuery <> 1 Then
                    MsgBox("Update Failed.", MsgBoxStyle.Critical, "Update")
                End If

            Next

            oCommand.Connection.Close()

        Catch ex As OleDb.OleDbException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SQL Error")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        Finally
            If oCommand IsNot Nothing AndAlso oCommand.Connection IsNot Nothing Then oCommand.Connection.Close()
        End Try

    End Sub

#End Region

#Region "Check for Differences"

    Private Sub CheckChanges()
        Dim blnOptionsChanged() As Boolean

        ' One flag per option. Codes for rows 1 to 15 use indexes 77 to 91, the installer code 92,
        ' types 93 to 107, and operations 109 to 122 (row 2 gives 108 + 2 - 1 = 109).
        blnOptionsChanged = CheckData.OptionsChanged

        For intRow As Integer = 1 To 15
            If blnOptionsChanged(77 + intRow - 1) Then
                lblCodeOption(intRow).ForeColor = Color.Red
            End If
            If blnOptionsChanged(93 + intRow - 1) Then
                lblUserType(intRow).ForeColor = Color.Red
            End If
            ' Row 1 has no operation combo, so its slot 108 is never checked.
            If intRow > 1 Then
                If blnOptionsChanged(108 + intRow - 1) Then
                    cboUserOperation(intRow).ForeColor = Color.Red
                End If
            End If
        Next

        If blnOptionsChanged(92) Then
            lblInstallerCodeOption.ForeColor = Color.Red
        End If

    End Sub

#End Region

#Region "User Code"

    Private Sub btnErase_Click(sender As Object, e As EventArgs) Handles btnUser2Erase.Click, btnUser3Erase.Click, btnUser4Erase.Click, btnUser5Erase.Click, btnUser6Erase.Click, btnUser7Erase.Click, btnUser8Erase.Click, btnUser9Erase.Click, btnUser10Erase.Click, btnUser11Erase.Click, btnUser12Erase.Click, btnUser13Erase.Click, btnUser14Erase.Click, btnUser15Erase.Click

        ' Erase buttons exist only for rows 2 to 15, so user 1 and the installer code can never be
        ' cleared here.
        Dim intUserNumber As Integer = CInt(CType(sender, Button).Tag)

        If MessageBox.Show(LocRM.GetString("SureYouWantToDeleteUser") & " " & intUserNumber.ToString & " " & lblUserType(intUserNumber).Text & "?", LocRM.GetString("DeleteUser"), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ' Erasing resets the row to unprogrammed with operation byte 255, outside the 0 to 4
            ' list. The change is only written when SaveFormData next runs.
            bytUserType(intUserNumber) = 0
            bytUserOperation(intUserNumber) = 255
            strUserCode(intUserNumber) = ""

            ' With type 0, DisplayUser re-enables the code box and disables the erase button and
            ' the combo.
            DisplayUser(intUserNumber)

            blnDataChanged = True
        End If
    End Sub

    Private Function CheckUserCode(ByVal intUserNumber As Integer) As Boolean
        'Code can only consist of digits from 0-9
        'All codes must be different

        Dim strCode As String
        Dim strMsg As String

        strCode = txtUserCode(intUserNumber).Text

        'Check if length is valid
        If strCode = "" And intUserNumber > 1 And intUserNumber < 16 Then

            Return True

        ElseIf strCode.Length < 3 Or strCode.Length > 6 Then

            MessageBox.Show(LocRM.GetString("CodeMustBeBetween3And6Digits"), LocRM.GetString("CodeError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False

        Else 'Code length is valid

            'Check if each digit is between 0-9
            For intPos As Integer = 1 To strCode.Length
                ' Each character is tested on its own, so a code like 12a4 fails at position 3.
                If Not IsNumeric(Mid(strCode, intPos, 1)) Then
                    MessageBox.Show(LocRM.GetString("CodeMayOnlyConsistOfDigits0To9"), LocRM.GetString("CodeError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            Next

            'Check if starting digit is 0
            If (Not intUserNumber = 16 And strCode.StartsWith("0")) Then

                MessageBox.Show(LocRM.GetString("UserCodeCannotStartWith0"), LocRM.GetString("CodeError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False

            Else 'Valid starting digit

                'Check if code is unique
                For intRow As Integer = 1 To 16
                    If intRow <> intUserNumber Then
                        If strCode = strUserCode(intRow) Then
                            ' For example, typing 1234 in row 3 while the installer code is 1234
                            ' produces the localised text for: Code 3 cannot be the same as
                            ' Installer Code.
                            If intUserNumber = 16 Then
                                strMsg = LocRM.GetString("InstallerCode")
                            Else
                                strMsg = LocRM.GetString("Code") & " " & intUserNumber.ToString
                            End If

                            strMsg = strMsg & " " & LocRM.GetString("CannotBeTheSameAs") & " "

                            If intRow = 16 Then
                                strMsg = strMsg & LocRM.GetString("InstallerCode") & "."
                            Else
                                strMsg = strMsg & LocRM.GetString("Code") & " " & intRow.ToString & "."
                            End If

                            MessageBox.Show(strMsg, LocRM.GetString("CodeError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Return False
                        End If
                    End If
                Next

                'Code Passed all Validation
                Return True
            End If
        End If

    End Function

#End Region

End Class
