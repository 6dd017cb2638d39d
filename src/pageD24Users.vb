' Edits up to 30 user rows plus one installer row, each with a name, a code type and a numeric
' code, stored in tblD24Users keyed by CustomerID and UserNumber. The constructor builds all row
' controls in code and wires shared handlers that tell rows apart by their Tag number. Load then
' fills the combo lists, reads the table and highlights changed options. Code boxes record their
' text on Enter, block non-digit keys, and on Validating either accept the code or cancel and
' restore the recorded text; every Validated event marks the page dirty. SaveFormData forces
' pending validation and writes rows back with UPDATE statements only when the page is dirty,
' while the default button rebuilds all rows for the customer and reloads.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb

Public Class pageD24Users
    Inherits System.Windows.Forms.UserControl

    Private blnDataChanged As Boolean   'Set to true whenever anything on screen is updated by the user.
    Private blnFormLoaded As Boolean    'Set to true after the form has been completely initialized. Prevent Validated event from triggering upon startup.
    ''' <summary>
    ''' Set to 30 by CreatePageControls; RefreshFormData, UpdateDatabase and the default button loop
    ''' to a literal 30, so those loops and this count have to change together.
    ''' </summary>
    Private intNumberOfUsers As Integer
    Private strInstallerCode As String  'Local storage of the Installer code
    ''' <summary>
    ''' Holds the text a code box had when it gained focus; UserCode_Validating writes it back
    ''' whenever it cancels, so a rejected entry returns to its last value.
    ''' </summary>
    Private strOriginalCode As String

    'Dynamically created controls
    Friend lblUser() As Label
    ''' <summary>
    ''' Slot n of each control array holds the control for user n, so a user number read from a Tag
    ''' indexes straight into these arrays.
    ''' </summary>
    Friend txtUserName() As TextBox
    Friend cboUserCodeType() As ComboBox
    Friend lblUserCodeOption() As Label
    Friend txtUserCode() As TextBox      'Code Textbox

    Friend lblInstallerCodeOption As Label
    Friend lblInstallerCode As Label

    ''' <summary>
    ''' Used both as the Tag of the installer code box and as its UserNumber in tblD24Users, so
    ''' handlers and queries identify the installer row by the same value.
    ''' </summary>
    Private Const InstallerCode As Integer = 99
    ''' <summary>
    ''' These bounds are enforced by UserCode_Validating; the maximum also sets MaxLength on every
    ''' code box, so typing stops at six characters.
    ''' </summary>
    Private Const MinimumCodeLength As Integer = 3
    Private Const MaximumCodeLength As Integer = 6

    Public Event RequestDefaultUserCodes(ByVal sender As Object)

    ''' <summary>
    ''' Controls are created here rather than in Load so the arrays exist before Load fills them
    ''' with data.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        CreatePageControls()
    End Sub

    Private Sub CreatePageControls()
        intNumberOfUsers = 30

        'Redim arrays for controls
        ReDim lblUser(intNumberOfUsers)
        ' ReDim with 30 gives bounds 0 to 30, so index 0 stays Nothing and every loop over these
        ' arrays starts at 1.
        ReDim txtUserName(intNumberOfUsers)
        ReDim cboUserCodeType(intNumberOfUsers)
        ReDim lblUserCodeOption(intNumberOfUsers)
        ReDim txtUserCode(intNumberOfUsers)

        ' Layout is suspended while the 150 user controls and the installer row are added, then
        ' resumed once at the end.
        pnlDetails.SuspendLayout()

        For intUsers As Integer = 1 To intNumberOfUsers
            ' Rows sit 24 pixels apart starting at 8: user 1 at y=8, user 2 at 32, user 30 at 704.
            Dim intvOffset As Integer = ((intUsers - 1) * 24) + 8

            lblLabel = New Label
            lblLabel.BackColor = System.Drawing.SystemColors.Control
            lblLabel.Location = New System.Drawing.Point(10, intvOffset)
            lblLabel.Name = "lblUser" & intUsers.ToString
            lblLabel.BorderStyle = BorderStyle.FixedSingle
            lblLabel.Size = New System.Drawing.Size(30, 20)
            lblLabel.TabIndex = 0
            lblLabel.Text = intUsers.ToString
            lblLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            lblUser(intUsers) = lblLabel
            pnlDetails.Controls.Add(lblLabel)

            txtTextBox = New TextBox
            txtTextBox.Location = New System.Drawing.Point(50, intvOffset)
            txtTextBox.Name = "txtUserName" & intUsers.ToString
            txtTextBox.Size = New System.Drawing.Size(120, 20)
            ' Only the name boxes get a nonzero TabIndex, equal to the user number, so tabbing
            ' moves down the name column; the other row controls share TabIndex 0.
            txtTextBox.TabIndex = intUsers
            txtTextBox.Text = ""
            txtTextBox.MaxLength = 50
            txtUserName(intUsers) = txtTextBox
            pnlDetails.Controls.Add(txtUserName(intUsers))
            ' A name edit only marks the page dirty; names get no check beyond the 50 character
            ' MaxLength.
            AddHandler txtTextBox.Validated, AddressOf ControlValidated

            cboComboBox = New ComboBox
            cboComboBox.Location = New System.Drawing.Point(180, intvOffset)
            cboComboBox.Name = "cboUserType" & intUsers.ToString
            cboComboBox.Size = New System.Drawing.Size(140, 21)
            cboComboBox.Tag = intUsers
            cboComboBox.TabIndex = 0
            cboUserCodeType(intUsers) = cboComboBox
            pnlDetails.Controls.Add(cboComboBox)
            ' Combo changes mark the page dirty on Validated; the list items are added later by
            ' FillComboBoxes.
            AddHandler cboComboBox.Validated, AddressOf ControlValidated

            lblLabel = New Label
            lblLabel.BackColor = System.Drawing.SystemColors.Control
            lblLabel.Location = New System.Drawing.Point(340, intvOffset)
            lblLabel.Name = "lblUserCodeOption" & intUsers.ToString
            lblLabel.Size = New System.Drawing.Size(45, 20)
            lblLabel.TabIndex = 0
            ' Users 1 to 16 are labelled without padding, for example P7E, while 17 to 30 are
            ' padded to three digits, so user 17 shows P017E.
            If intUsers <= 16 Then
                lblLabel.Text = "P" & intUsers.ToString & "E"
            Else
                lblLabel.Text = "P" & intUsers.ToString.PadLeft(3, "0"c) & "E"
            End If
            lblLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            lblUserCodeOption(intUsers) = lblLabel
            pnlDetails.Controls.Add(lblLabel)

            txtTextBox = New TextBox
            txtTextBox.Location = New System.Drawing.Point(390, intvOffset)
            txtTextBox.Name = "txtUserCode" & intUsers.ToString
            txtTextBox.Size = New System.Drawing.Size(50, 20)
            txtTextBox.MaxLength = MaximumCodeLength
            txtTextBox.TabIndex = 0
            ' UserCode_Validating reads this Tag to know which user is editing and to skip that
            ' user's own box in the duplicate check.
            txtTextBox.Tag = intUsers
            txtTextBox.Text = ""
            txtUserCode(intUsers) = txtTextBox
            pnlDetails.Controls.Add(txtTextBox)
            ' Enter fires before Validating, so strOriginalCode holds this box's text, not another
            ' box's, when a rejection restores it.
            AddHandler txtTextBox.Enter, AddressOf EnterTextBoxToBeValidated
            AddHandler txtTextBox.KeyPress, AddressOf UserCode_KeyPress
            AddHandler txtTextBox.Validating, AddressOf UserCode_Validating
            AddHandler txtTextBox.Validated, AddressOf ControlValidated
        Next intUsers

        'Create Installer code entries
        lblInstallerCode = New Label
        lblInstallerCode.BackColor = System.Drawing.SystemColors.Control
        ' 30 * 24 + 8 = 728 places the installer row directly below user 30, on the same 24 pixel
        ' step.
        lblInstallerCode.Location = New System.Drawing.Point(10, (intNumberOfUsers * 24) + 8)
        lblInstallerCode.Name = "lblInstallerCode"
        lblInstallerCode.BorderStyle = BorderStyle.FixedSingle
        lblInstallerCode.Size = New System.Drawing.Size(160, 20)
        lblInstallerCode.TabIndex = 0
        lblInstallerCode.Text = "Installer Code"
        lblInstallerCode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        pnlDetails.Controls.Add(lblInstallerCode)

        lblLabel = New Label
        lblLabel.BackColor = System.Drawing.SystemColors.Control
        lblLabel.Location = New System.Drawing.Point(340, (intNumberOfUsers * 24) + 8)
        lblLabel.Name = "lblInstallerCodeOption"
        lblLabel.Size = New System.Drawing.Size(45, 20)
        lblLabel.TabIndex = 0
        lblLabel.Text = "P99E"
        lblLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lblInstallerCodeOption = lblLabel
        pnlDetails.Controls.Add(lblLabel)

        txtInstallerCode = New TextBox
        txtInstallerCode.Location = New System.Drawing.Point(390, (intNumberOfUsers * 24) + 8)
        txtInstallerCode.Name = "txtMasterCode"
        txtInstallerCode.Size = New System.Drawing.Size(50, 20)
        txtInstallerCode.MaxLength = MaximumCodeLength
        ' Tag 99 makes the shared code handlers treat this box as the installer row instead of as
        ' a user number.
        txtInstallerCode.Tag = InstallerCode
        txtInstallerCode.TabIndex = 0
        txtInstallerCode.Text = ""
        pnlDetails.Controls.Add(txtInstallerCode)
        AddHandler txtInstallerCode.Enter, AddressOf EnterTextBoxToBeValidated
        AddHandler txtInstallerCode.Validated, AddressOf ControlValidated
        AddHandler txtInstallerCode.Validating, AddressOf UserCode_Validating
        AddHandler txtInstallerCode.KeyPress, AddressOf UserCode_KeyPress

        ' User 1's type combo is locked; the default button stores user 1 with UserCodeType 0, the
        ' first list entry.
        cboUserCodeType(1).Enabled = False 'Disable combo for the Master Code
        pnlDetails.ResumeLayout()
    End Sub

    ''' <summary>
    ''' blnFormLoaded is set before RefreshFormData because that method does nothing until the flag
    ''' is true; the combos are filled first because RefreshFormData sets SelectedIndex on them,
    ''' which needs their items present.
    ''' </summary>
    Private Sub pageD24Users_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        CType(picKeypad.Image, Bitmap).MakeTransparent(Color.Black)
        blnFormLoaded = True
        FillComboBoxes()
        RefreshFormData()
        CheckChanges()
    End Sub

    Private Sub FillComboBoxes()
        Dim intUserNumber As Integer
        ' Entry positions are the stored UserCodeType values, from 0 for Master Code up to 4 for
        ' Area 3 Code.
        Dim strComboBox(4) As String
        strComboBox(0) = "Master Code"
        strComboBox(1) = "Administrator Code"
        strComboBox(2) = "Area 1 Code"
        strComboBox(3) = "Area 2 Code"
        strComboBox(4) = "Area 3 Code"

        For intUserNumber = 1 To intNumberOfUsers
            cboUserCodeType(intUserNumber).Items.AddRange(strComboBox)
        Next intUserNumber
    End Sub

    ''' <summary>
    ''' Each user row is read with its own query, and its controls are filled only when a row
    ''' exists, so users without a row keep whatever their controls already showed.
    ''' </summary>
    Friend Sub RefreshFormData()
        If blnFormLoaded = True Then
            Dim dbConn As OleDbCommand
            Dim rsUsers As OleDbDataReader
            Dim strProv As String = clsDatabase.ConnectStringBuild()
            Dim intCurrentSelection As Integer
            Try
                dbConn = New OleDbCommand
                dbConn.Connection = New OleDbConnection(strProv) 'Open a database connection
                dbConn.Connection.Open()
                For intUserNumber As Integer = 1 To 30

                    'Get the current users
                    dbConn.CommandText = "SELECT * from tblD24Users WHERE CustomerID = " & Globals.cCustomer.CustomerID.ToString & " AND UserNumber = " & intUserNumber.ToString
                    rsUsers = dbConn.ExecuteReader()
                    If rsUsers.Read() Then  'User was found
                        txtUserName(intUserNumber).Text = CStr(rsUsers.Item("UserName"))
                        intCurrentSelection = CInt(rsUsers.Item("UserCodeType"))
                        ' Type values of 5 or more have no list entry and are shown as index 1,
                        ' Administrator Code; the installer row, stored with type 5, is read
                        ' separately below and never reaches these combos.
                        If intCurrentSelection >= 5 Then intCurrentSelection = 1
                        cboUserCodeType(intUserNumber).SelectedIndex = intCurrentSelection
                        txtUserCode(intUserNumber).Text = rsUsers.Item("UserCode").ToString
                    End If
                    ' The reader is closed on each pass because the same command and connection
                    ' run the next user's query, and an OleDb connection serves one open reader at
                    ' a time.
                    rsUsers.Close()
                Next intUserNumber

                'Get the installer code
                dbConn.CommandText = "SELECT * from tblD24Users WHERE CustomerID = " & Globals.cCustomer.CustomerID.ToString & " AND UserNumber = " & InstallerCode.ToString
                rsUsers = dbConn.ExecuteReader()
                If rsUsers.Read() Then
                    ' Only the code is loaded for the installer; its name and type are not shown
                    ' on this page.
                    txtInstallerCode.Text = CStr(rsUsers.Item("UserCode"))
                End If
                ' Filling controls from code is not a user edit, so the dirty flag is cleared here
                ' to start from an unchanged state.
                blnDataChanged = False
                rsUsers.Close()
                dbConn.Connection.Close()
            Catch excError As OleDbException
                MsgBox(excError.Message, MsgBoxStyle.Critical, "SQL Error")
            Catch excError As Exception
                MsgBox(excError.Message, MsgBoxStyle.Critical, "General Error")
            Finally
                ' If an error stops the loop partway, the reader or connection may still be open;
                ' these checks close whatever remains.
                If rsUsers IsNot Nothing AndAlso Not rsUsers.IsClosed Then rsUsers.Close()
                If dbConn IsNot Nothing AndAlso dbConn.Connection IsNot Nothing Then dbConn.Connection.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Rows are changed with UPDATE only, so rows 1 to 30 and 99 must already exist for this
    ''' customer, as the default button creates them; an update affecting other than one row shows a
    ''' message, and the loop goes on with the next user.
    ''' </summary>
    Private Sub UpdateDatabase()
        Dim dbConn As OleDbCommand
        Dim strCmdText As String
        Dim strProv As String = clsDatabase.ConnectStringBuild()
        Try
            dbConn = New OleDbCommand
            dbConn.Connection = New OleDbConnection(strProv) 'Open a database connection
            dbConn.Connection.Open()

            'Update Users
            For intUserNumber As Integer = 1 To 30
                ' Name and code go in as positional ? parameters, while the type index and keys
                ' are placed in the text; OleDb binds by order, so the two AddWithValue calls must
                ' stay name first, code second.
                strCmdText = "UPDATE tblD24Users SET "
                strCmdText = strCmdText & "UserName = ?, "
                strCmdText = strCmdText & "UserCode = ?, "
                strCmdText = strCmdText & "UserCodeType = " & cboUserCodeType(intUserNumber).SelectedIndex.ToString
                strCmdText = strCmdText & " WHERE CustomerID = " & Globals.cCustomer.CustomerID.ToString & " AND UserNumber = " & intUserNumber.ToString
                dbConn.CommandText = strCmdText
                ' Parameters are cleared on each pass; otherwise the previous user's values would
                ' accumulate and shift the positional binding.
                dbConn.Parameters.Clear()
                dbConn.Parameters.AddWithValue("UserName", txtUserName(intUserNumber).Text)
                dbConn.Parameters.AddWithValue("UserCode", txtUserCode(intUserNumber).Text)
                If dbConn.ExecuteNonQuery() <> 1 Then
                    MsgBox("Update Failed.", MsgBoxStyle.Critical, "Update")
                End If
            Next intUserNumber

            'Update Installer Code
            strCmdText = "UPDATE tblD24Users SET "
            ' The installer update sets only the code, leaving its stored name and type as they
            ' are.
            strCmdText = strCmdText & "UserCode = ?"
            strCmdText = strCmdText & " WHERE CustomerID = " & Globals.cCustomer.CustomerID.ToString & " AND UserNumber = " & InstallerCode.ToString
            dbConn.CommandText = strCmdText
            dbConn.Parameters.Clear()
            dbConn.Parameters.AddWithValue("UserCode", txtInstallerCode.Text)
            If dbConn.ExecuteNonQuery() <> 1 Then
                MsgBox("Update Failed.", MsgBoxStyle.Critical, "Update")
            End If

            dbConn.Connection.Close()
            ' The flag is reset only after every statement ran without an exception; if one
            ' throws, the flag stays true and a later save tries again.
            blnDataChanged = False
        Catch excError As OleDbException
            MsgBox(excError.Message, MsgBoxStyle.Critical, "SQL Error")
        Catch excError As Exception
            MsgBox(excError.Message, MsgBoxStyle.Critical, "General Error")
        Finally
            If dbConn IsNot Nothing AndAlso dbConn.Connection IsNot Nothing Then dbConn.Connection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Reads the flags from CheckData.OptionsChanged by offset: user n checks index 88 + n for its
    ''' code label and 119 + n for its type combo, so user 1 checks 89 and 120, and the installer
    ''' label checks 119. The highlights are only ever set here.
    ''' </summary>
    Private Sub CheckChanges()
        Dim blnChanged() As Boolean = CheckData.OptionsChanged

        For intUserNumber As Integer = 1 To intNumberOfUsers
            If blnChanged((89 + intUserNumber) - 1) Then
                lblUserCodeOption(intUserNumber).ForeColor = Color.Red
            End If
            If blnChanged((120 + intUserNumber) - 1) Then
                cboUserCodeType(intUserNumber).BackColor = Color.LightCoral
            End If
        Next intUserNumber
        'Installer Code
        If blnChanged(119) Then
            lblInstallerCodeOption.ForeColor = Color.Red
        End If
    End Sub
    ''' <summary>
    ''' Validation is forced first, so an edit still in focus is checked and counted before the
    ''' dirty flag is tested.
    ''' </summary>
    Friend Sub SaveFormData()
        EnsureValidate()
        If blnDataChanged Then
            UpdateDatabase()
        End If
    End Sub

    Private Sub EnsureValidate()
        If Not Me.ActiveControl Is Nothing Then
            ' Moving focus away from the active control raises its Validating and Validated
            ' events; if Validating cancels, focus stays there and the entry has already been
            ' reverted.
            btnDefaultUserCodes.Focus() 'Force the validation to kick in.
        End If
    End Sub

    Private Sub EnterTextBoxToBeValidated(ByVal sender As Object, ByVal e As System.EventArgs)
        'Save the current text, so we can check it. strOriginalCode is a form level variable
        strOriginalCode = CType(sender, TextBox).Text
    End Sub

    ''' <summary>
    ''' Blocks printable non-digits: Like "#" matches a single digit, and characters below space,
    ''' such as backspace, pass through so editing keys still work.
    ''' </summary>
    Private Sub UserCode_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtInstallerCode.KeyPress
        If e.KeyChar Like "#" = False And e.KeyChar >= " "c Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Rules apply in order: empty, length, leading zero, then exact and near matches against every
    ''' other code box. Any failure cancels, shows a message, restores the text saved on Enter and
    ''' selects it, and the first failure ends the check.
    ''' </summary>
    Private Sub UserCode_Validating(ByVal sender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs)
        Dim intUser As Integer = CInt(CType(sender, TextBox).Tag)
        Dim strNewCode As String
        Dim intCount As Integer

        strNewCode = CType(sender, TextBox).Text

        ' An empty user code is accepted, which clears that user's code; only the installer code
        ' must be non-empty.
        If strNewCode = "" Then
            'User wants to delete a Code
            If intUser = InstallerCode Then
                'The only code that can't be deleted
                eventArgs.Cancel = True
                MessageBox.Show("Installer Code cannot be nothing.", "Code Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                CType(sender, TextBox).Text = strOriginalCode
                CType(sender, TextBox).SelectAll()
                Exit Sub

            End If
        Else
            'User wants to add/change a code
            If strNewCode.Length < MinimumCodeLength OrElse strNewCode.Length > MaximumCodeLength Then
                eventArgs.Cancel = True
                MessageBox.Show("Code must be " & MinimumCodeLength.ToString & " to " & MaximumCodeLength.ToString & " digits.", "Code Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                CType(sender, TextBox).Text = strOriginalCode
                CType(sender, TextBox).SelectAll()
                Exit Sub

            ElseIf intUser <> InstallerCode AndAlso strNewCode.StartsWith("0") Then
                ' The installer code may begin with 0, as the default 000000 does; user codes may
                ' not.
                eventArgs.Cancel = True
                MessageBox.Show("User code cannot start with 0.", "Code Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                CType(sender, TextBox).Text = strOriginalCode
                CType(sender, TextBox).SelectAll()
                Exit Sub

            End If

            'Check if the code has been used before
            For intCount = 1 To intNumberOfUsers + 1
                ' The loop runs from 1 to 31; on pass 31 the counter is switched to 99 so the
                ' installer box is compared last, and Next then moves it to 100, past 31, which
                ' ends the loop.
                If intCount > intNumberOfUsers Then intCount = InstallerCode
                ' A box is never compared with itself, matched by user number or by 99.
                If intCount <> intUser Then
                    Dim strCompareCode As String
                    If intCount = InstallerCode Then
                        strCompareCode = txtInstallerCode.Text
                    Else
                        strCompareCode = txtUserCode(intCount).Text
                    End If
                    ' Empty boxes never match here, because strNewCode is at least three
                    ' characters long.
                    If strCompareCode = strNewCode Then
                        'This code is already being used
                        Dim strCurrentUserName As String
                        Dim strCompareUserName As String
                        ' Names both boxes for the message, for example User Code 5 or Installer
                        ' Code.
                        strCurrentUserName = IIf(intUser <> InstallerCode, "User Code " & intUser.ToString, "Installer Code")
                        strCompareUserName = IIf(intCount <> InstallerCode, "User Code " & intCount.ToString, "Installer Code")
                        eventArgs.Cancel = True
                        MessageBox.Show(strCurrentUserName & " cannot be the same as " & strCompareUserName & ".", "Code Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        CType(sender, TextBox).Text = strOriginalCode
                        CType(sender, TextBox).SelectAll()
                        Exit Sub

                    ElseIf strCompareCode <> "" AndAlso (strCompareCode = strNewCode.Substring(1) OrElse strCompareCode.Substring(1) = strNewCode) Then
                        'A code is already being used by ending with the same numbers
                        Dim strCurrentUserName As String
                        ' Reached when one code equals the other without its first digit: new 1234
                        ' against existing 234 matches because 1234.Substring(1) is 234, and new
                        ' 234 against existing 1234 matches the other way. Codes of equal length
                        ' never meet this test.
                        Dim strCompareUserName As String
                        strCurrentUserName = IIf(intUser <> InstallerCode, "User Code " & intUser.ToString, "Installer Code")
                        strCompareUserName = IIf(intCount <> InstallerCode, "User Code " & intCount.ToString, "Installer Code")
                        eventArgs.Cancel = True
                        MessageBox.Show(strCurrentUserName & " cannot be similar to " & strCompareUserName & ".", "Code Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        CType(sender, TextBox).Text = strOriginalCode
                        CType(sender, TextBox).SelectAll()
                        Exit Sub

                    End If
                End If
            Next intCount
        End If
    End Sub

    ''' <summary>
    ''' Raised for every name, combo and code box whenever its validation passes as focus leaves it,
    ''' whether or not the value differs, so any visit marks the page for saving.
    ''' </summary>
    Private Sub ControlValidated(ByVal sender As Object, ByVal e As System.EventArgs)
        blnDataChanged = True
    End Sub

    ''' <summary>
    ''' Rebuilds the customer's rows from scratch: it deletes them all, inserts user 1 as Master
    ''' with type 0, users 2 to 30 with only their keys, and installer row 99 with code 000000 and
    ''' type 5, then reloads the page. These inserts are the rows UpdateDatabase later expects to
    ''' find.
    ''' </summary>
    Private Sub btnDefaultUserCodes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDefaultUserCodes.Click
        Dim strProv As String = clsDatabase.ConnectStringBuild()
        Dim objDB As OleDbCommand = Nothing
        Try
            objDB = New OleDbCommand
            objDB.Connection = New OleDbConnection(strProv) 'Open a database connection
            objDB.Connection.Open()
            'Zero the data first
            objDB.CommandText = "DELETE from tblD24Users WHERE CustomerID = " & Globals.cCustomer.CustomerID.ToString
            objDB.ExecuteNonQuery()
            'Add master only with P1E, Blank not allowed
            objDB.CommandText = "INSERT INTO tblD24Users (CustomerID, UserNumber, UserName, UserCodeType) VALUES (" & Globals.cCustomer.CustomerID.ToString & ", 1, 'Master', 0)"
            objDB.ExecuteNonQuery()
            For intUserCount As Integer = 2 To 30
                objDB.CommandText = "INSERT INTO tblD24Users (CustomerID, UserNumber) VALUES (" & Globals.cCustomer.CustomerID.ToString & ", " & intUserCount.ToString & ")"
                objDB.ExecuteNonQuery()
            Next intUserCount
            'Add the Installer code P99E, "Installer" is restricted name
            objDB.CommandText = "INSERT INTO tblD24Users (CustomerID, UserNumber, UserName, UserCode, UserCodeType) VALUES (" & Globals.cCustomer.CustomerID.ToString & ", 99, 'Installer', '000000', 5)"
            objDB.ExecuteNonQuery()
            objDB.Connection.Close()
            ' Clearing objDB after the close makes the Finally check skip a second close.
            objDB = Nothing

        Catch excError As Exception
            MessageBox.Show(excError.Message)
        Finally
            If objDB IsNot Nothing AndAlso objDB.Connection IsNot Nothing Then objDB.Connection.Close()
        End Try
        ' The reload runs even after an error and shows whatever rows now exist.
        RefreshFormData()
    End Sub

End Class
