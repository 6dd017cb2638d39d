''' <summary>
''' A user-codes page that builds one row of controls for each of 15 users plus an installer row,
''' loads those rows from tblEco8Users for the current customer, checks keypad codes as they are
''' edited, and writes every row back on save. The constructor builds the controls, and the Load
''' event then sets the images and calls RefreshFormData and CheckChanges. Handlers on the controls
''' check codes and set a shared dirty flag. SaveFormData forces the focused control to validate
''' before it calls UpdateDatabase, and it does so only if that flag is set. Each row keeps its
''' keypad and radio codes in parallel arrays indexed by user number, and the radio checkbox picks
''' which one is shown. Row 1 has no arm-only or radio checkbox, so every method treats index 1 as a
''' special case.
''' </summary>
Public Class pageEco8Users

#Region "Declarations"

    ''' <summary>
    ''' Value kept in strRadioCode to mean no radio code is stored; while it is there the code box
    ''' is shown blank instead of masked.
    ''' </summary>
    Private Const EMPTY_CODE As String = "FFFFFF"

    ''' <summary>
    ''' Gate for RefreshFormData, which returns at once until the Load event has set this to True.
    ''' </summary>
    Private blnFormLoaded As Boolean
    ''' <summary>
    ''' Dirty flag set by any wired control's Validated event and by the clear button; SaveFormData
    ''' only writes to the database while it is True, then resets it.
    ''' </summary>
    Private blnDataChanged As Boolean

    Private intNumberOfUsers As Integer     ' How many users - 15 for Eco8
    Private strInstallerCode As String      ' Installer Code
    ''' <summary>
    ''' Captured when a code box gets focus, so a rejected entry can be put back as it was.
    ''' </summary>
    Private strOriginalCode As String       ' Stores previous code before change made

    ''' <summary>
    ''' All per-user arrays are sized with ReDim to intNumberOfUsers, giving indices 0 to 15; index
    ''' 0 is never filled and rows use 1 to 15.
    ''' </summary>
    Friend lblUser() As Label           ' Array of User label(next to text box)
    Friend lblUser2() As Label          ' Array of User label(next to radio device checkbox)
    ''' <summary>
    ''' Keypad code for each row, kept even while the row is set to a radio device so that unticking
    ''' the radio box can restore it.
    ''' </summary>
    Friend strUserCode() As String      ' Array of User Codes
    ''' <summary>
    ''' Radio code for each row as read from the database, or EMPTY_CODE; it is never typed in, and
    ''' UpdateDatabase writes it instead of the textbox text when the radio box is ticked.
    ''' </summary>
    Friend strRadioCode() As String     ' Array of Radio Codes
    Friend OriginalUserType() As UserTypes ' Array of User Codeand radio device combinations
    Friend txtUserName() As TextBox     ' Array of User texboxes
    Friend lblUserCodeOption() As Label ' Array of User Code Option
    Friend txtUserCode() As TextBox     ' Array of User Code Option textboxes
    Friend picCodeType() As PictureBox  ' Array of User Code Type
    Friend chkUserArea1() As CheckBox   ' Array of User Area 1 checkboxes
    Friend chkUserArea2() As CheckBox   ' Array of User Area 2 checkboxes
    ''' <summary>
    ''' Element 1 stays Nothing because row 1 gets no arm-only checkbox.
    ''' </summary>
    Friend chkUserArmOnly() As CheckBox ' Array of User Arm Only checkboxes
    Friend chkUserCodeOnlyArm() As CheckBox ' Array of User Arm Only checkboxes
    ''' <summary>
    ''' Element 1 stays Nothing because row 1 gets no radio checkbox.
    ''' </summary>
    Friend chkUserRadioKey() As CheckBox    ' Array of User radio device checkboxes

    Friend lblInstallerCode As Label    ' Installer Code label
    Friend lblInstallerCodeOption As Label ' Installer Code Option label
    Friend WithEvents txtInstallerCode As TextBox   ' Installer Code Textbox
    ''' <summary>
    ''' The label, text box, check box and picture box fields below are scratch variables reused
    ''' while building each control; the per-row arrays keep the real references.
    ''' </summary>
    Friend lblLabel As Label
    Friend WithEvents txtTextBox As TextBox
    Friend WithEvents cboComboBox As ComboBox
    Friend WithEvents chkCheckBox As CheckBox
    Friend picPictureBox As PictureBox

    Friend imgCodeTypeAccessCard As Bitmap
    Friend imgCodeTypeKeypad As Bitmap
    Friend imgCodeTypeRadio As Bitmap

    ''' <summary>
    ''' Serves as the UserNumber of the installer row in the table, as the Tag on the installer text
    ''' box, and as the upper bound of the row loops.
    ''' </summary>
    Const InstallerCode As Integer = 99
    ''' <summary>
    ''' Length limits used by UserCode_Validating; the maximum also sets MaxLength on every code
    ''' box.
    ''' </summary>
    Const MinimumCodeLength As Integer = 3
    Const MaximumCodeLength As Integer = 6

    ''' <summary>
    ''' Records whether a row's stored code is a keypad code or a radio device code.
    ''' </summary>
    Enum UserTypes
        KeypadCode
        RadioKey
    End Enum

#End Region

    ''' <summary>
    ''' Builds the row controls right after the designer controls, so pnlDetails already exists when
    ''' rows are added to it.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer. 
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        CreatePageControls()
    End Sub

#Region "Create Controls"

    ''' <summary>
    ''' Builds every row in code and adds it to pnlDetails. Each row is placed 24 pixels below the
    ''' one before it, and the installer row takes the slot after the last user.
    ''' </summary>
    Private Sub CreatePageControls()

        ' Set the number of users for this panel. 15 for Eco8, 31 for Pro32e 
        intNumberOfUsers = 15

        ' initialize arrays
        ReDim lblUser(intNumberOfUsers)
        ReDim lblUser2(intNumberOfUsers)
        ReDim txtUserName(intNumberOfUsers)
        ReDim lblUserCodeOption(intNumberOfUsers)
        ReDim txtUserCode(intNumberOfUsers)
        ReDim strUserCode(intNumberOfUsers)
        ReDim strRadioCode(intNumberOfUsers)
        ReDim OriginalUserType(intNumberOfUsers)
        ReDim picCodeType(intNumberOfUsers)
        ReDim chkUserArea1(intNumberOfUsers)
        ReDim chkUserArea2(intNumberOfUsers)
        ReDim chkUserArmOnly(intNumberOfUsers)
        ReDim chkUserCodeOnlyArm(intNumberOfUsers)
        ReDim chkUserRadioKey(intNumberOfUsers)
        ' Layout is suspended while about a hundred controls are added and resumed at the end, so
        ' the panel lays out once.
        pnlDetails.SuspendLayout()

        'Build array of fields for code entry
        For intArrayLoop As Integer = 1 To intNumberOfUsers

            ' Row 1 sits at y 4 and row 15 at y 14*24+4 = 340.
            Dim intY As Integer = (intArrayLoop - 1) * 24 + 4

            'User numbers
            lblUser(intArrayLoop) = New Label
            lblUser(intArrayLoop).BackColor = SystemColors.Control
            lblUser(intArrayLoop).Location = New Point(10, intY)
            lblUser(intArrayLoop).Name = "lblUser" & intArrayLoop.ToString
            lblUser(intArrayLoop).BorderStyle = BorderStyle.FixedSingle
            lblUser(intArrayLoop).Size = New Size(32, 20)
            lblUser(intArrayLoop).TabIndex = 0
            lblUser(intArrayLoop).Text = intArrayLoop.ToString
            lblUser(intArrayLoop).TextAlign = ContentAlignment.MiddleCenter
            pnlDetails.Controls.Add(lblUser(intArrayLoop))

            'User name boxes
            txtTextBox = New TextBox
            txtTextBox.Location = New Point(50, intY)
            txtTextBox.Name = "txtUserName" & intArrayLoop.ToString
            txtTextBox.Size = New Size(120, 20)
            txtTextBox.TabIndex = intArrayLoop
            txtTextBox.Text = ""
            txtUserName(intArrayLoop) = txtTextBox
            pnlDetails.Controls.Add(txtTextBox)
            ' Name boxes are only wired to mark the page dirty; they are not checked.
            AddHandler txtTextBox.Validated, AddressOf ControlValidated

            'User code option
            lblLabel = New Label
            lblLabel.BackColor = SystemColors.Control
            lblLabel.Location = New Point(180, intY)
            lblLabel.Name = "lblUserCodeOption" & intArrayLoop.ToString
            lblLabel.Size = New Size(40, 20)
            lblLabel.TabIndex = 0
            ' The option label reads P, then the user number plus 10, then E; user 1 shows P11E
            ' and user 15 shows P25E.
            lblLabel.Text = "P" + (intArrayLoop + 10).ToString + "E"
            lblLabel.TextAlign = ContentAlignment.MiddleCenter
            lblUserCodeOption(intArrayLoop) = lblLabel
            pnlDetails.Controls.Add(lblLabel)

            'User code boxes
            txtTextBox = New TextBox
            txtTextBox.Location = New Point(225, intY)
            txtTextBox.Name = "txtUserCode" & intArrayLoop.ToString
            txtTextBox.Size = New Size(60, 20)
            txtTextBox.MaxLength = MaximumCodeLength
            txtTextBox.TabIndex = 0
            ' UserCode_Validating reads the row number from Tag to know which row it is checking.
            txtTextBox.Tag = intArrayLoop
            txtTextBox.Text = ""
            txtUserCode(intArrayLoop) = txtTextBox
            pnlDetails.Controls.Add(txtTextBox)
            ' The handlers are wired in this order: Enter saves the old text, KeyPress blocks
            ' non-digits, Validating checks the code, and Validated marks the page dirty.
            AddHandler txtTextBox.Enter, AddressOf EnterTextBoxToBeValidated
            AddHandler txtTextBox.KeyPress, AddressOf UserCode_KeyPress
            AddHandler txtTextBox.Validating, AddressOf UserCode_Validating
            AddHandler txtTextBox.Validated, AddressOf ControlValidated

            ' User code type picture boxes. Img set in Form_Load
            picPictureBox = New PictureBox
            ' Picture boxes and checkboxes are offset 2 pixels down to centre their 16-pixel
            ' height in a 20-pixel row.
            picPictureBox.Location = New Point(290, intY + 2)
            picPictureBox.Name = "picCodeType" & intArrayLoop.ToString
            picPictureBox.Size = New Size(16, 16)
            picPictureBox.TabIndex = 0
            picCodeType(intArrayLoop) = picPictureBox
            pnlDetails.Controls.Add(picPictureBox)

            ' User Area 1 check boxes
            chkCheckBox = New CheckBox
            chkCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
            chkCheckBox.Location = New Point(320, intY + 2)
            chkCheckBox.Name = "chkUser" & intArrayLoop.ToString & "Area1"
            chkCheckBox.Size = New Size(16, 16)
            chkCheckBox.TabIndex = 0
            chkUserArea1(intArrayLoop) = chkCheckBox
            pnlDetails.Controls.Add(chkCheckBox)
            AddHandler chkCheckBox.Validated, AddressOf ControlValidated

            ' User Area 2 check boxes
            chkCheckBox = New CheckBox
            chkCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
            chkCheckBox.Location = New Point(340, intY + 2)
            chkCheckBox.Name = "chkUser" & intArrayLoop.ToString & "Area2"
            chkCheckBox.Size = New Size(16, 16)
            chkCheckBox.TabIndex = 0
            chkUserArea2(intArrayLoop) = chkCheckBox
            pnlDetails.Controls.Add(chkCheckBox)
            AddHandler chkCheckBox.Validated, AddressOf ControlValidated

            ' User Code Only Arm check boxes
            chkCheckBox = New CheckBox
            chkCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
            chkCheckBox.Location = New Point(380, intY + 2)
            chkCheckBox.Name = "chkUser" & intArrayLoop.ToString & "CodeOnlyArm"
            chkCheckBox.Size = New Size(16, 16)
            chkCheckBox.TabIndex = 0
            chkUserCodeOnlyArm(intArrayLoop) = chkCheckBox
            pnlDetails.Controls.Add(chkCheckBox)
            AddHandler chkCheckBox.Validated, AddressOf ControlValidated

            ' Only rows 2 and up get arm-only and radio checkboxes; the other methods guard these
            ' arrays with an intLoop > 1 or intLoop = 1 test.
            If intArrayLoop > 1 Then

                ' User Arm Only check boxes
                chkCheckBox = New CheckBox
                chkCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
                chkCheckBox.Location = New Point(360, intY + 2)
                chkCheckBox.Name = "chkUser" & intArrayLoop.ToString & "ArmOnly"
                chkCheckBox.Size = New Size(16, 16)
                chkCheckBox.TabIndex = 0
                chkUserArmOnly(intArrayLoop) = chkCheckBox
                pnlDetails.Controls.Add(chkCheckBox)
                AddHandler chkCheckBox.Validated, AddressOf ControlValidated

                ' Radio device check boxes
                chkCheckBox = New CheckBox
                chkCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
                chkCheckBox.Location = New Point(410, intY + 2)
                chkCheckBox.Name = "chkUser" & intArrayLoop.ToString & "RadioKey"
                chkCheckBox.Size = New Size(16, 16)
                ' RadioDevice_Click reads this Tag to find which row's code box to switch.
                chkCheckBox.Tag = intArrayLoop
                chkCheckBox.TabIndex = 0
                chkUserRadioKey(intArrayLoop) = chkCheckBox
                pnlDetails.Controls.Add(chkCheckBox)
                AddHandler chkCheckBox.Validated, AddressOf ControlValidated
                AddHandler chkCheckBox.Click, AddressOf RadioDevice_Click
            End If

            'Repeated User numbers on right hand side
            lblUser2(intArrayLoop) = New Label
            lblUser2(intArrayLoop).BackColor = SystemColors.Control
            lblUser2(intArrayLoop).Location = New Point(440, intY)
            lblUser2(intArrayLoop).Name = "lblUser" & intArrayLoop.ToString
            lblUser2(intArrayLoop).BorderStyle = BorderStyle.FixedSingle
            lblUser2(intArrayLoop).Size = New Size(32, 20)
            lblUser2(intArrayLoop).TabIndex = 0
            lblUser2(intArrayLoop).Text = intArrayLoop.ToString
            lblUser2(intArrayLoop).TextAlign = ContentAlignment.MiddleCenter
            pnlDetails.Controls.Add(lblUser2(intArrayLoop))
        Next

        'Add installer code at end
        lblInstallerCode = New Label
        lblInstallerCode.BackColor = SystemColors.Control
        ' 15 * 24 + 4 = 364, the slot right below user 15.
        lblInstallerCode.Location = New Point(10, intNumberOfUsers * 24 + 4)
        lblInstallerCode.Name = "lblInstallerCode"
        lblInstallerCode.Size = New Size(160, 20)
        lblInstallerCode.TabIndex = 0
        lblInstallerCode.Text = "Installer Code"
        lblInstallerCode.TextAlign = ContentAlignment.MiddleCenter
        pnlDetails.Controls.Add(lblInstallerCode)

        lblInstallerCodeOption = New Label
        lblInstallerCodeOption.BackColor = SystemColors.Control
        lblInstallerCodeOption.Location = New Point(180, intNumberOfUsers * 24 + 4)
        lblInstallerCodeOption.Name = "lblInstallerCode"
        lblInstallerCodeOption.BorderStyle = BorderStyle.FixedSingle
        lblInstallerCodeOption.Size = New Size(40, 20)
        lblInstallerCodeOption.TabIndex = 0
        lblInstallerCodeOption.Text = "P99E"
        lblInstallerCodeOption.TextAlign = ContentAlignment.MiddleCenter
        pnlDetails.Controls.Add(lblInstallerCodeOption)

        txtInstallerCode = New TextBox
        txtInstallerCode.Location = New Point(225, intNumberOfUsers * 24 + 4)
        txtInstallerCode.Name = "txtMasterCode"
        txtInstallerCode.Size = New Size(60, 20)
        txtInstallerCode.MaxLength = MaximumCodeLength
        ' A Tag of 99 makes UserCode_Validating apply the installer rules: it may start with 0,
        ' and it gets its own message text.
        txtInstallerCode.Tag = InstallerCode
        txtInstallerCode.TabIndex = 0
        txtInstallerCode.Text = ""
        pnlDetails.Controls.Add(txtInstallerCode)
        ' The installer box gets the same handlers as the user code boxes, so it goes through the
        ' same checks.
        AddHandler txtInstallerCode.Enter, AddressOf EnterTextBoxToBeValidated
        AddHandler txtInstallerCode.Validated, AddressOf ControlValidated
        AddHandler txtInstallerCode.Validating, AddressOf UserCode_Validating
        AddHandler txtInstallerCode.KeyPress, AddressOf UserCode_KeyPress

        Me.pnlDetails.ResumeLayout()

    End Sub

#End Region

#Region "Form events"

    ''' <summary>
    ''' blnFormLoaded must be set before RefreshFormData is called, because RefreshFormData exits
    ''' while it is False. The code-type bitmaps must be loaded before that call too, since it
    ''' assigns them to the picture boxes.
    ''' </summary>
    Private Sub pageEco8Users_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim imgTemp As Bitmap

        ' ** Form Loaded **
        ' Always have this as the first line in the form load event
        blnFormLoaded = True

        ' ** Set buttons pictures and how we refer to them
        ' Options Here
        imgTemp = Me.picKeypad.Image
        ' The parameterless MakeTransparent clears the colour found in the image's lower-left
        ' pixel, while the next image names white explicitly.
        imgTemp.MakeTransparent()
        imgTemp = Me.picRadioKey4Button.Image
        imgTemp.MakeTransparent(Color.White)
        ' User Code Types
        imgCodeTypeKeypad = My.Resources.CodeTypeKeypad16
        imgCodeTypeKeypad.MakeTransparent()
        imgCodeTypeRadio = My.Resources.CodeTypeRadio16
        imgCodeTypeRadio.MakeTransparent()

        ' ** Refresh this form **
        ' Always update form data to match that in the database
        RefreshFormData()
        ' Runs after the data load so the red change markers are applied over the freshly loaded
        ' values.
        CheckChanges()

    End Sub

    ''' <summary>
    ''' Fires whenever a wired control passes validation on losing focus, so just tabbing through a
    ''' field marks the page dirty even if its value is unchanged.
    ''' </summary>
    Private Sub ControlValidated(sender As Object, e As EventArgs)
        blnDataChanged = True
    End Sub

#End Region

#Region "Load data"

    ''' <summary>
    ''' Fills every row from tblEco8Users for the current customer with one SELECT per user number.
    ''' It opens one connection and reuses one command and reader variable throughout.
    ''' </summary>
    Public Sub RefreshFormData()


        If blnFormLoaded = False Then Exit Sub

        Dim strConnect As String = clsDatabase.ConnectStringBuild()

        Try

            Dim Command As New OleDb.OleDbCommand
            Command.Connection = New OleDb.OleDbConnection(strConnect)

            Dim myReader As OleDb.OleDbDataReader
            Command.Connection.Open()

            ' The loop runs 1 to 15, and then when intLoop reaches 16 it is set to 99. That pass
            ' reads the installer row, and Next then takes intLoop to 100, which ends the loop. So
            ' there are 16 passes in all, not 99.
            For intLoop As Integer = 1 To InstallerCode
                ' On last pass (or first pass if we only have 3 fields), set the loop
                ' variable to the value of those fields
                If intLoop > intNumberOfUsers Then intLoop = InstallerCode
                Command.CommandText = "SELECT * from tblEco8Users WHERE CustomerID = " + Globals.cCustomer.CustomerID.ToString + " AND UserNumber = " + intLoop.ToString
                myReader = Command.ExecuteReader
                ' If no record exists for a user number, that row's controls keep whatever they
                ' already held.
                If myReader.Read Then
                    If intLoop < InstallerCode Then
                        ' Every found row starts as a keypad row; only rows 2 and up can switch to
                        ' radio, through the UserRadioKey column.
                        OriginalUserType(intLoop) = UserTypes.KeypadCode
                        txtUserName(intLoop).Text = myReader("UserName").ToString
                        chkUserArea1(intLoop).Checked = myReader("UserArea1")
                        chkUserArea2(intLoop).Checked = myReader("UserArea2")
                        chkUserCodeOnlyArm(intLoop).Checked = myReader("UserCodeOnlyArm")
                        If intLoop > 1 Then
                            chkUserArmOnly(intLoop).Checked = myReader("UserArmOnly")
                            chkUserRadioKey(intLoop).Checked = myReader("UserRadioKey")
                            If chkUserRadioKey(intLoop).Checked Then OriginalUserType(intLoop) = UserTypes.RadioKey
                        End If
                        ' Both code slots are reset first, so only the slot matching the row type
                        ' holds the value from the UserCode column and the other stays blank or
                        ' EMPTY_CODE.
                        strUserCode(intLoop) = ""
                        strRadioCode(intLoop) = EMPTY_CODE
                        Select Case OriginalUserType(intLoop)
                            Case UserTypes.KeypadCode
                                strUserCode(intLoop) = myReader("UserCode").ToString
                                txtUserCode(intLoop).Enabled = True
                                txtUserCode(intLoop).MaxLength = 6
                                txtUserCode(intLoop).Text = strUserCode(intLoop)
                                picCodeType(intLoop).Image = imgCodeTypeKeypad
                            Case UserTypes.RadioKey
                                strRadioCode(intLoop) = myReader("UserCode").ToString
                                ' A radio row's code is not editable here; its box is disabled and
                                ' shows a mask instead of the stored value.
                                txtUserCode(intLoop).Enabled = False
                                txtUserCode(intLoop).MaxLength = 6
                                If strRadioCode(intLoop) <> EMPTY_CODE Then
                                    txtUserCode(intLoop).Text = "******"
                                End If
                                picCodeType(intLoop).Image = imgCodeTypeRadio
                        End Select
                    Else
                        ' The installer record only supplies the code text; it has no name or
                        ' option columns shown on this page.
                        txtInstallerCode.Text = myReader("UserCode").ToString
                    End If
                End If
                ' The reader is closed on every pass because the same command is run again on the
                ' next pass.
                myReader.Close()
            Next
            Command.Connection.Close()

        Catch ex As OleDb.OleDbException
            MsgBox(ex.Message, vbCritical, "SQL Error")
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "General Error")
        End Try

    End Sub

    ''' <summary>
    ''' Colours red each control whose option the array from CheckData.OptionsChanged marks as
    ''' different. Each kind of option is read from a fixed block of that array, offset by user
    ''' number: for user 3, the code label reads index 122 and the Area1 box reads index 153. The
    ''' installer label reads index 135.
    ''' </summary>
    Private Sub CheckChanges()

        Dim blnDifferences() As Boolean = CheckData.OptionsChanged
        For intLoop As Integer = 1 To intNumberOfUsers
            ' Check User labels
            If blnDifferences(120 + intLoop - 1) = True Then lblUserCodeOption(intLoop).ForeColor = Color.Red
            ' Check User Area1 checkboxes
            If blnDifferences(151 + intLoop - 1) = True Then chkUserArea1(intLoop).BackColor = Color.Red
            ' Check User Area2 checkboxes
            If blnDifferences(166 + intLoop - 1) = True Then chkUserArea2(intLoop).BackColor = Color.Red
            ' Check User Code Only Arm checkboxes
            If blnDifferences(196 + intLoop - 1) = True Then chkUserCodeOnlyArm(intLoop).BackColor = Color.Red
            ' Rows 2 and up also check the arm-only block (182 to 195) and the radio block (212 to
            ' 225); row 1 has neither control.
            If intLoop > 1 Then
                ' Check User Arm Only checkboxes
                If blnDifferences(181 + intLoop - 1) = True Then chkUserArmOnly(intLoop).BackColor = Color.Red
                If blnDifferences(211 + intLoop - 1) = True Then chkUserRadioKey(intLoop).BackColor = Color.Red
            End If
        Next
        ' Check installer code
        If blnDifferences(235 - 100) = True Then lblInstallerCodeOption.ForeColor = Color.Red

    End Sub

#End Region

#Region "Save data"

    ''' <summary>
    ''' Writes one UPDATE per row for the current customer, using the same 1 to 15 then 99 pass
    ''' order as RefreshFormData.
    ''' </summary>
    Private Sub UpdateDatabase()

        Dim commandTemp As OleDb.OleDbCommand
        Dim strSQL As String
        Dim strCode As String = ""

        ' Get database connection string
        Dim strConnect As String = clsDatabase.ConnectStringBuild()

        Try

            commandTemp = New OleDb.OleDbCommand
            commandTemp.Connection = New OleDb.OleDbConnection(strConnect)
            commandTemp.Connection.Open()

            ' Loop through the users/codes.
            For intLoop As Integer = 1 To InstallerCode
                ' After user 15, the loop jumps to 99 so the last pass writes the installer row
                ' and then ends.
                If intLoop > intNumberOfUsers Then intLoop = InstallerCode
                ' Set the start of the SQL Statement
                strSQL = "UPDATE tblEco8Users SET "
                ' OleDb parameters are positional, so they are cleared on each pass and added in
                ' the same order as the question marks: UserCode first, then UserName.
                commandTemp.Parameters.Clear()
                If intLoop < InstallerCode Then
                    ' Update the User Codes
                    If intLoop = 1 OrElse chkUserRadioKey(intLoop).Checked = False Then
                        ' Row 1 and keypad rows save the typed code; a radio row's box only shows
                        ' a mask, so its stored radio code is saved instead.
                        strCode = txtUserCode(intLoop).Text
                    ElseIf chkUserRadioKey(intLoop).Checked = True Then
                        strCode = strRadioCode(intLoop)
                    End If
                    If intLoop = 1 Then
                        ' Row 1 has no arm-only or radio checkbox, so both columns are written as
                        ' False for it.
                        strSQL = strSQL & "UserArmOnly = False, "
                        strSQL = strSQL & "UserRadioKey = False, "
                    Else
                        strSQL = strSQL & "UserArmOnly = " & chkUserArmOnly(intLoop).Checked.ToString & ", "
                        strSQL = strSQL & "UserRadioKey = " & chkUserRadioKey(intLoop).Checked.ToString & ", "
                    End If
                    strSQL = strSQL & "UserCode = ?, "
                    ' If strCode is Nothing, an empty string is saved.
                    commandTemp.Parameters.AddWithValue("@UserCode", If(strCode, ""))
                    strSQL = strSQL & "UserName = ?, "
                    commandTemp.Parameters.AddWithValue("@UserName", txtUserName(intLoop).Text)
                    ' Checkbox states go into the SQL text as the words True or False.
                    strSQL = strSQL & "UserArea1 = " & chkUserArea1(intLoop).Checked.ToString & ", "
                    strSQL = strSQL & "UserArea2 = " & chkUserArea2(intLoop).Checked.ToString & ", "
                    strSQL = strSQL & "UserCodeOnlyArm = " & chkUserCodeOnlyArm(intLoop).Checked.ToString
                Else
                    ' Update the Master/Installer Code
                    strSQL = strSQL & "UserCode = ?"
                    ' The installer row updates only its code column.
                    commandTemp.Parameters.AddWithValue("@UserCode", txtInstallerCode.Text)
                End If
                strSQL = strSQL & " WHERE CustomerID = " + Globals.cCustomer.CustomerID.ToString + " AND UserNumber = " + intLoop.ToString
                commandTemp.CommandText = strSQL
                ' Each row must match exactly one record; a row that doesn't match shows a
                ' message, and the loop goes on with the next row.
                If commandTemp.ExecuteNonQuery <> 1 Then
                    MsgBox("Update Failed.", MsgBoxStyle.Critical, "Update")
                End If
            Next
            commandTemp.Connection.Close()

        Catch ex As OleDb.OleDbException
            MsgBox(ex.Message, vbCritical, "SQL Error")
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "General Error")
        End Try
    End Sub

#End Region

#Region "Keypad codes"

    ' save the old text in this field so we know when its changed
    Private Sub EnterTextBoxToBeValidated(sender As Object, e As EventArgs)
        ' The old text is kept here so that UserCode_Validating can put it back when it rejects a
        ' new entry.
        strOriginalCode = (DirectCast(sender, TextBox)).Text
    End Sub


    ''' <summary>
    ''' Lets through single digits, which match the Like pattern #, and control characters below
    ''' space such as Backspace; every other key is swallowed.
    ''' </summary>
    Private Sub UserCode_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
        ' stop if not an integer 
        If Not (e.KeyChar Like "#") AndAlso e.KeyChar >= " "c Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Checks a code box when it loses focus. The rules are: a blank is refused for row 1 and the
    ''' installer, the length must be 3 to 6, only the installer code may start with 0, and the code
    ''' may not equal or nearly equal any other row's code. A rejected entry cancels the focus
    ''' change and puts the old text back.
    ''' </summary>
    Private Sub UserCode_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs)

        ' Get the User Code, ensuring its correct as defined.
        Dim intUserNumber As Integer = DirectCast(sender, TextBox).Tag
        Dim intLoop As Integer
        ' The code is checked as typed text, so leading zeros and length are kept as entered.
        Dim strCurrentCode As String = DirectCast(sender, TextBox).Text

        ' Check for correct length, forbidden numeric patterns and duplicate entries
        If strCurrentCode = "" Then

            ' Code is blank
            If intUserNumber = 1 Then
                ' Cancelling keeps focus in the box, and putting back strOriginalCode stops a
                ' blank master code from remaining.
                e.Cancel = True
                MessageBox.Show("Master Code cannot be nothing.", "Code Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                DirectCast(sender, TextBox).Text = strOriginalCode
                DirectCast(sender, TextBox).SelectAll()
            ElseIf intUserNumber = InstallerCode Then
                ' Code is blank
                e.Cancel = True
                MessageBox.Show("Installer Code cannot be nothing.", "Code Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                DirectCast(sender, TextBox).Text = strOriginalCode
                DirectCast(sender, TextBox).SelectAll()
            Else
                'User Code can be nothing
                strUserCode(intUserNumber) = strCurrentCode
            End If

        Else

            ' Either not correct length or beggining with a zero
            If strCurrentCode.Length < MinimumCodeLength OrElse strCurrentCode.Length > MaximumCodeLength Then
                ' Length is still checked here because text pasted into the box can bypass the
                ' KeyPress filter.
                e.Cancel = True
                MessageBox.Show("Code must be 3 to 6 digits.", "Code Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                DirectCast(sender, TextBox).Text = strOriginalCode
                DirectCast(sender, TextBox).SelectAll()
            ElseIf intUserNumber <> InstallerCode AndAlso strCurrentCode.StartsWith("0") Then
                e.Cancel = True
                MessageBox.Show("User code cannot start with 0.", "Code Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                DirectCast(sender, TextBox).Text = strOriginalCode
                DirectCast(sender, TextBox).SelectAll()
            Else

                ' Check for duplicate codes
                For intLoop = 1 To InstallerCode
                    ' On last pass (or first pass if we only have 3 fields), set the loop
                    ' variable to the value of those fields
                    If intLoop > intNumberOfUsers Then intLoop = InstallerCode
                    ' Every other row is compared against the text showing in its box, which for a
                    ' radio row is the mask or blank rather than the stored radio code.
                    If intLoop <> intUserNumber Then
                        Dim strCheckNewCode As String
                        If intLoop = InstallerCode Then
                            strCheckNewCode = txtInstallerCode.Text
                        Else
                            strCheckNewCode = txtUserCode(intLoop).Text
                        End If
                        Dim strfirst As String
                        Dim strSecond As String

                        ' An exact match with any other row is refused.
                        If strCheckNewCode = strCurrentCode Then

                            ' Get first code as text
                            strfirst = IIf(intUserNumber <> InstallerCode, "User Code " + intUserNumber.ToString, "Installer Code")
                            ' Get second code as text
                            strSecond = IIf(intLoop <> InstallerCode, "User Code " + intLoop.ToString, "Installer Code")

                            e.Cancel = True
                            MessageBox.Show(strfirst + " cannot be the same as " + strSecond + ".", "Code Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            DirectCast(sender, TextBox).Text = strOriginalCode
                            DirectCast(sender, TextBox).SelectAll()
                            Exit Sub

                        ElseIf strCheckNewCode <> "" AndAlso (strCheckNewCode = strCurrentCode.Substring(1) OrElse strCheckNewCode.Substring(1) = strCurrentCode) Then

                            ' Two codes are also refused as similar when one equals the other with
                            ' its first digit removed. For example, a new code 1234 next to an
                            ' existing 234 is refused, and so is a new 234 next to an existing
                            ' 5234. The non-blank test keeps Substring(1) off an empty code.
                            strfirst = IIf(intUserNumber <> InstallerCode, "User Code " + intUserNumber.ToString, "Installer Code")
                            strSecond = IIf(intLoop <> InstallerCode, "User Code " + intLoop.ToString, "Installer Code")
                            e.Cancel = True
                            MessageBox.Show(strfirst + " cannot be similar to " + strSecond + ".", "Code Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            DirectCast(sender, TextBox).Text = strOriginalCode
                            DirectCast(sender, TextBox).SelectAll()
                            Exit Sub

                        End If

                    End If

                Next
                ' The new value is stored only when every check passes, because each rejection
                ' leaves through Exit Sub.
                If intUserNumber = InstallerCode Then strInstallerCode = strCurrentCode Else strUserCode(intUserNumber) = strCurrentCode
            End If
        End If

    End Sub

#End Region

    ''' <summary>
    ''' Runs the pending validation first, then writes to the database only if something changed
    ''' since the last save.
    ''' </summary>
    Friend Sub SaveFormData()
        EnsureValidate()
        ' Update Data if necessary
        If blnDataChanged Then UpdateDatabase()
        ' Reset global change flag
        blnDataChanged = False
    End Sub

    ''' <summary>
    ''' Moving focus makes the control being edited run its Validating and Validated events, so a
    ''' code still being typed is checked, and the page marked dirty, before saving.
    ''' </summary>
    Private Sub EnsureValidate()
        ' Switch focus to the next control to end focus on current control
        If Me.ActiveControl IsNot Nothing Then
            ' Focus goes to two different boxes in turn, so a control loses focus even when it is
            ' one of them.
            chkUserArea1(2).Focus()
            chkUserArea1(1).Focus()
        End If
    End Sub

#Region "Radio Devices"

    ''' <summary>
    ''' Switches a row between showing its radio code and its keypad code when the radio checkbox is
    ''' clicked. Click runs after the checkbox has toggled, so Checked already holds the new state.
    ''' </summary>
    Private Sub RadioDevice_Click(sender As Object, e As EventArgs)

        ' Get user number from tag
        Dim intUserNumber As Integer = DirectCast(sender, CheckBox).Tag

        ' A radio row gets a disabled box that shows a mask if a radio code is stored, or a blank
        ' if it holds EMPTY_CODE.
        If chkUserRadioKey(intUserNumber).Checked Then
            txtUserCode(intUserNumber).Enabled = False
            txtUserCode(intUserNumber).MaxLength = 6
            If strRadioCode(intUserNumber) = EMPTY_CODE Then
                txtUserCode(intUserNumber).Text = ""
            Else
                txtUserCode(intUserNumber).Text = "******"
            End If
            picCodeType(intUserNumber).Image = imgCodeTypeRadio
        Else
            ' Going back to keypad re-enables the box and restores the keypad code kept in
            ' strUserCode.
            txtUserCode(intUserNumber).Enabled = True
            txtUserCode(intUserNumber).MaxLength = 6
            txtUserCode(intUserNumber).Text = strUserCode(intUserNumber)
            picCodeType(intUserNumber).Image = imgCodeTypeKeypad
        End If

    End Sub

#End Region

    ''' <summary>
    ''' Resets every user row to a blank keypad code and leaves the area checkboxes and the
    ''' installer code as they are.
    ''' </summary>
    Private Sub btnClearUserCodes_Click(sender As Object, e As EventArgs) Handles btnClearUserCodes.Click
        For intLoop As Integer = 1 To intNumberOfUsers
            OriginalUserType(intLoop) = UserTypes.KeypadCode
            picCodeType(intLoop).Image = imgCodeTypeKeypad
            ' Row 1 is the master code, which may not be blank, so it gets a name and the code 123
            ' instead.
            If intLoop = 1 Then
                txtUserName(intLoop).Text = "Master Code"
                strUserCode(intLoop) = "123"
            Else
                txtUserName(intLoop).Text = ""
                strUserCode(intLoop) = ""
                strRadioCode(intLoop) = EMPTY_CODE
                txtUserCode(intLoop).Enabled = True
                ' Setting Checked in code does not raise Click, so the row's box and picture are
                ' reset directly here.
                chkUserRadioKey(intLoop).Checked = False
            End If
            ' The box shows the reset code for every row, including row 1.
            txtUserCode(intLoop).Text = strUserCode(intLoop)
        Next
        ' These changes are made in code and raise no Validated event, so the page is marked dirty
        ' here to make SaveFormData write them.
        blnDataChanged = True
    End Sub

End Class
