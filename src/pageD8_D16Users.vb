' Builds a settings page at run time with one row of controls per panel user plus a final
' installer row. It loads those rows from the customer's records in tblD8_D16Users, checks code
' entries as the user leaves each box, and writes every row back as a batch of UPDATE statements.
' Load creates the controls, then RefreshFormData fills them, then CheckChanges marks flagged
' options in red. Validated handlers set the dirty flag, and SaveFormData forces pending
' validation before UpdateDatabase runs. Each user keeps three code buffers (keypad, radio, card),
' and the row's radio and reader checkboxes pick which buffer the code box shows and which one is
' saved.
Option Explicit On

Imports System.ComponentModel

Public Class pageD8_D16Users

    Private Const PageTable As String = "tblD8_D16Users"
    ''' <summary>
    ''' Stored in the UserCode column for radio and card users that have no code. RefreshFormData,
    ''' RadioDevice_Reader_Click and UpdateDatabase all compare against this exact text.
    ''' </summary>
    Private Const EMPTY_CODE As String = "FFFFFF"

    ''' <summary>
    ''' blnFormLoaded stops RefreshFormData from running before Load has built the controls.
    ''' blnDataChanged is set by any Validated event and cleared after a load or a successful
    ''' update; SaveFormData writes nothing while it is False.
    ''' </summary>
    Private blnFormLoaded, blnDataChanged As Boolean

    ''' <summary>
    ''' Set once in CreatePageControls, to 15 or 56. It is the upper bound of every per-user loop,
    ''' and the installer row sits at this value plus one in pnlUser.
    ''' </summary>
    Private intNumberOfUsers As Integer

    Private strInstallerCode As String
    ''' <summary>
    ''' One shared slot that holds the text a code box had on Enter. The validators put it back when
    ''' they reject an entry. It can be shared because only one box has focus at a time.
    ''' </summary>
    Private strOriginalCode As String

    ''' <summary>
    ''' Tells which kind of value a row's UserCode column holds. RefreshFormData works it out from
    ''' the checkbox columns, and btnClearUserCodes_Click resets it to KeypadCode.
    ''' </summary>
    Public Enum UserTypes
        KeypadCode
        RadioKey
        WiegandReader
    End Enum

    'Control Arrays
    Friend pnlUser() As System.Windows.Forms.Panel

    Friend lblUser() As System.Windows.Forms.Label
    Friend lblUser2() As System.Windows.Forms.Label

    ''' <summary>
    ''' Per-user code buffers, indexed from 1. Only the buffer for the row's current type is filled
    ''' from the database; the others keep their blank defaults, so switching type and back shows
    ''' what was last entered for that type.
    ''' </summary>
    Friend strUserCode() As String
    Friend strRadioCode() As String
    Friend strWiegandCode() As String

    Friend OriginalUserType() As UserTypes

    Friend txtUserName() As System.Windows.Forms.TextBox

    Friend lblUserCodeOption() As System.Windows.Forms.Label

    Friend txtUserCode() As System.Windows.Forms.TextBox
    Friend picCodeType() As System.Windows.Forms.PictureBox

    Friend chkUserArea1() As System.Windows.Forms.CheckBox
    Friend chkUserArea2() As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' For user 1 the arm-only, radio key and reader arrays have no control at that index, so every
    ''' access to them is guarded by a user number greater than 1.
    ''' </summary>
    Friend chkUserArmOnly() As System.Windows.Forms.CheckBox
    Friend chkUserCodeOnlyArm() As System.Windows.Forms.CheckBox
    Friend chkUserRadioKey() As System.Windows.Forms.CheckBox
    Friend chkUserReader1Enable() As System.Windows.Forms.CheckBox
    Friend chkUserReader2Enable() As System.Windows.Forms.CheckBox
    Friend chkUserReader3Enable() As System.Windows.Forms.CheckBox
    Friend chkUserAutoTimeEnable() As System.Windows.Forms.CheckBox

    Friend lblInstallerCode As System.Windows.Forms.Label
    Friend lblInstallerCodeOption As System.Windows.Forms.Label
    ''' <summary>
    ''' Its Tag is InstallerCode (99), so the shared code handlers can tell it apart from user
    ''' boxes.
    ''' </summary>
    Friend WithEvents txtInstallerCode As System.Windows.Forms.TextBox

    Friend lblLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' Scratch references that are reused while each row is built. Handlers are attached to each
    ''' new control with AddHandler, so the WithEvents binding only ever applies to the last control
    ''' assigned.
    ''' </summary>
    Friend WithEvents txtTextBox As System.Windows.Forms.TextBox
    Friend WithEvents cboComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents chkCheckBox As System.Windows.Forms.CheckBox
    Friend picPictureBox As System.Windows.Forms.PictureBox

    Friend imgCodeTypeAccessCard As Bitmap
    Friend imgCodeTypeKeypad As Bitmap
    Friend imgCodeTypeRadio As Bitmap

    ''' <summary>
    ''' Serves as both the Tag of the installer code box and its UserNumber in the table. Loops over
    ''' users jump straight to it after the last user.
    ''' </summary>
    Const InstallerCode As Integer = 99
    Const MinimumCodeLength As Integer = 3
    Const MaximumCodeLength As Integer = 6
    ''' <summary>
    ''' An access card code is shown as a 3-digit site number followed by a 5-digit ID number.
    ''' </summary>
    Const WiegandCodeLength As Integer = 8

    ''' <summary>
    ''' Sizes every per-user array from the customer's version and model, then builds one
    ''' 24-pixel-high panel per user and a final installer panel inside pnlContent. This must run
    ''' before RefreshFormData, which indexes these arrays.
    ''' </summary>
    Private Sub CreatePageControls()
        Dim counter1, xLoc, yLoc As Integer
        Dim blnCodeOnlyArm As Boolean
        Dim blnAutomaticArmingEnable As Boolean

        Dim intD16Version As Integer

        ' The version and model tests below decide the row count, which columns are visible, and
        ' how each option label is formatted.
        intD16Version = Globals.cCustomer.Version

        'Assign page control properties including top and left
        If intD16Version >= 50 OrElse Globals.cCustomer.ProductModel = LorroTix.ProductModels.D16xCBus Then
            ' True for version 50 and up, or for the one model tested here. It controls whether
            ' the code-only-arm and reader columns are visible and which label format is used.
            ' Load's header test is its exact negation.
            blnCodeOnlyArm = True
        Else
            blnCodeOnlyArm = False
        End If

        ' Automatic arming needs version 60 or higher and is never shown for that model. Load
        ' hides the matching header under the negated condition.
        If intD16Version >= 60 AndAlso Globals.cCustomer.ProductModel <> LorroTix.ProductModels.D16xCBus Then
            blnAutomaticArmingEnable = True
        Else
            blnAutomaticArmingEnable = False
        End If

        Select Case Globals.cCustomer.ProductModel
            Case LorroTix.ProductModels.D16xCBus
                intNumberOfUsers = 56
                If intD16Version >= 11 Then
                    'Panels 201E to 256E
                    lblUserCodeOnlyArm.Text = LocRM.GetString("P201E-P256E4E:CodeOnlyArm/REX")
                Else
                    'Panels 201E to 256E
                    lblUserCodeOnlyArm.Text = LocRM.GetString("P201E-P256E4E:CodeOnlyArm")

                End If
            Case Else
                ' Versions below 50 get 15 users and all others get 56. For example, version 49
                ' gives 15 and version 53 gives 56.
                intNumberOfUsers = CInt(IIf(intD16Version < 50, 15, 56))
                If intD16Version >= 53 Then
                    'Panels 201E to 256E
                    lblUserCodeOnlyArm.Text = LocRM.GetString("P201E-P256E4E:CodeOnlyArm/REX")
                Else
                    'Panels 201E to 256E
                    lblUserCodeOnlyArm.Text = LocRM.GetString("P201E-P256E4E:CodeOnlyArm")
                End If
        End Select

        ' One element larger than the other arrays because the installer panel goes at index
        ' intNumberOfUsers + 1. In every array index 0 is left unused.
        ReDim pnlUser(intNumberOfUsers + 1)

        ReDim lblUser(intNumberOfUsers)
        ReDim lblUser2(intNumberOfUsers)

        ReDim txtUserName(intNumberOfUsers)

        ReDim lblUserCodeOption(intNumberOfUsers)

        ReDim txtUserCode(intNumberOfUsers)

        ReDim strUserCode(intNumberOfUsers)
        ReDim strRadioCode(intNumberOfUsers)
        ReDim strWiegandCode(intNumberOfUsers)

        ReDim OriginalUserType(intNumberOfUsers)

        ReDim picCodeType(intNumberOfUsers)

        ReDim chkUserArea1(intNumberOfUsers)
        ReDim chkUserArea2(intNumberOfUsers)
        ReDim chkUserArmOnly(intNumberOfUsers)
        ReDim chkUserCodeOnlyArm(intNumberOfUsers)
        ReDim chkUserRadioKey(intNumberOfUsers)
        ReDim chkUserReader1Enable(intNumberOfUsers)
        ReDim chkUserReader2Enable(intNumberOfUsers)
        ReDim chkUserReader3Enable(intNumberOfUsers)
        ReDim chkUserAutoTimeEnable(intNumberOfUsers)

        xLoc = 0

        ' Suspending layout while roughly a thousand controls are added avoids a relayout on every
        ' Add. It is resumed at the end of the method.
        pnlContent.SuspendLayout()

        For counter1 = 1 To intNumberOfUsers
            ' Rows are 24 pixels apart, starting at 4. User 1 is at y=4 and user 2 at y=28; with
            ' 56 users the installer row lands at 56*24+4 = 1348.
            yLoc = ((counter1 - 1) * 24) + 4

            pnlUser(counter1) = New System.Windows.Forms.Panel()
            pnlUser(counter1).SuspendLayout()
            'Panel1
            pnlUser(counter1).Location = New System.Drawing.Point(30, yLoc)
            pnlUser(counter1).Name = "Panel1"
            pnlUser(counter1).Size = New System.Drawing.Size(550, 24)
            pnlUser(counter1).TabIndex = 0
            pnlContent.Controls.Add(pnlUser(counter1))
            'Caption1
            lblUser(counter1) = New System.Windows.Forms.Label()
            lblUser(counter1).BackColor = System.Drawing.SystemColors.Control
            lblUser(counter1).Location = New System.Drawing.Point(xLoc, 0)
            lblUser(counter1).Name = "lblUser" & counter1.ToString
            lblUser(counter1).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            lblUser(counter1).Size = New System.Drawing.Size(32, 20)
            lblUser(counter1).TabIndex = 0
            lblUser(counter1).Text = counter1.ToString
            lblUser(counter1).TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            pnlUser(counter1).Controls.Add(lblUser(counter1))
            'Name
            txtTextBox = New System.Windows.Forms.TextBox()
            txtTextBox.Location = New System.Drawing.Point(xLoc + 40, 0)
            txtTextBox.Name = "txtUserName" & counter1.ToString
            txtTextBox.Size = New System.Drawing.Size(120, 20)
            txtTextBox.TabIndex = counter1
            txtTextBox.Text = ""
            txtUserName(counter1) = txtTextBox
            pnlUser(counter1).Controls.Add(txtTextBox)
            AddHandler txtTextBox.Validated, AddressOf Me.ControlValidated
            'Option
            lblLabel = New System.Windows.Forms.Label()
            lblLabel.BackColor = System.Drawing.SystemColors.Control
            lblLabel.Location = New System.Drawing.Point(xLoc + 170, 0)
            lblLabel.Name = "lblUserCodeOption" & counter1.ToString
            lblLabel.Size = New System.Drawing.Size(40, 20)
            lblLabel.TabIndex = 0
            If blnCodeOnlyArm Then
                ' User 7 gets "P207E" and user 12 gets "P212E". With the flag off the number is
                ' offset by 10 instead, so user 7 gets "P17E".
                lblLabel.Text = "P2" & counter1.ToString.PadLeft(2, "0"c) & "E"
            Else
                lblLabel.Text = "P" & (counter1 + 10).ToString & "E"
            End If
            lblLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            lblUserCodeOption(counter1) = lblLabel
            pnlUser(counter1).Controls.Add(lblLabel)
            'Code
            txtTextBox = New System.Windows.Forms.TextBox()
            txtTextBox.Location = New System.Drawing.Point(xLoc + 215, 0)
            txtTextBox.Name = "txtUserCode" & counter1.ToString
            txtTextBox.Size = New System.Drawing.Size(60, 20)
            txtTextBox.MaxLength = MaximumCodeLength
            txtTextBox.TabIndex = 0
            ' The Tag holds the user number that Code_Validating and both validators use to find
            ' the row.
            txtTextBox.Tag = counter1
            txtTextBox.Text = ""
            txtUserCode(counter1) = txtTextBox
            pnlUser(counter1).Controls.Add(txtTextBox)
            ' Enter saves the current text, KeyPress blocks non-digits, Validating checks the
            ' entry, and Validated marks the page dirty.
            AddHandler txtTextBox.Enter, AddressOf EnterTextBoxToBeValidated
            AddHandler txtTextBox.KeyPress, AddressOf UserCode_KeyPress
            AddHandler txtTextBox.Validating, AddressOf Code_Validating
            AddHandler txtTextBox.Validated, AddressOf ControlValidated
            'CodeType
            picPictureBox = New System.Windows.Forms.PictureBox()
            picPictureBox.Location = New System.Drawing.Point(xLoc + 280, 2)
            picPictureBox.Name = "picCodeType" & counter1.ToString
            picPictureBox.Size = New System.Drawing.Size(16, 16)
            picPictureBox.TabIndex = 0
            picCodeType(counter1) = picPictureBox
            pnlUser(counter1).Controls.Add(picPictureBox)
            'Area1
            chkCheckBox = New System.Windows.Forms.CheckBox()
            chkCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
            chkCheckBox.Location = New System.Drawing.Point(xLoc + 315, 2)
            chkCheckBox.Name = "chkUser" & counter1.ToString & "Area1"
            chkCheckBox.Size = New System.Drawing.Size(16, 16)
            chkCheckBox.TabIndex = 0
            chkUserArea1(counter1) = chkCheckBox
            pnlUser(counter1).Controls.Add(chkCheckBox)
            AddHandler chkCheckBox.Validated, AddressOf Me.ControlValidated
            'Area2
            chkCheckBox = New System.Windows.Forms.CheckBox()
            chkCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
            chkCheckBox.Location = New System.Drawing.Point(xLoc + 335, 2)
            chkCheckBox.Name = "chkUser" & counter1.ToString & "Area2"
            chkCheckBox.Size = New System.Drawing.Size(16, 16)
            chkCheckBox.TabIndex = 0
            chkUserArea2(counter1) = chkCheckBox
            pnlUser(counter1).Controls.Add(chkCheckBox)
            AddHandler chkCheckBox.Validated, AddressOf Me.ControlValidated
            'Code Only Arm
            chkCheckBox = New System.Windows.Forms.CheckBox()
            chkCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
            chkCheckBox.Location = New System.Drawing.Point(xLoc + 375, 2)
            chkCheckBox.Name = "chkUser" & counter1.ToString & "CodeOnlyArm"
            chkCheckBox.Size = New System.Drawing.Size(16, 16)
            chkCheckBox.TabIndex = 0
            ' A hidden checkbox is still created, loaded and saved, so its column in the table
            ' keeps round-tripping.
            chkCheckBox.Visible = blnCodeOnlyArm
            chkUserCodeOnlyArm(counter1) = chkCheckBox
            pnlUser(counter1).Controls.Add(chkCheckBox)
            AddHandler chkCheckBox.Validated, AddressOf Me.ControlValidated

            ' User 1 gets no arm-only, radio key or reader boxes. Its saved values for those
            ' columns are forced to False in UpdateDatabase.
            If counter1 > 1 Then
                'Arm Only
                chkCheckBox = New System.Windows.Forms.CheckBox()
                chkCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
                chkCheckBox.Location = New System.Drawing.Point(xLoc + 355, 2)
                chkCheckBox.Name = "chkUser" & counter1.ToString & "ArmOnly"
                chkCheckBox.Size = New System.Drawing.Size(16, 16)
                chkCheckBox.TabIndex = 0
                chkUserArmOnly(counter1) = chkCheckBox
                pnlUser(counter1).Controls.Add(chkCheckBox)
                AddHandler chkCheckBox.Validated, AddressOf Me.ControlValidated
                'RadioKey
                chkCheckBox = New System.Windows.Forms.CheckBox()
                chkCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
                chkCheckBox.Location = New System.Drawing.Point(xLoc + 405, 2)
                chkCheckBox.Name = "chkUser" & counter1.ToString & "RadioKey"
                chkCheckBox.Size = New System.Drawing.Size(16, 16)
                ' RadioDevice_Reader_Click reads this Tag to find which row's buffers and boxes to
                ' update.
                chkCheckBox.Tag = counter1
                chkCheckBox.TabIndex = 0
                chkUserRadioKey(counter1) = chkCheckBox
                pnlUser(counter1).Controls.Add(chkCheckBox)
                AddHandler chkCheckBox.Validated, AddressOf Me.ControlValidated
                AddHandler chkCheckBox.Click, AddressOf Me.RadioDevice_Reader_Click
                'Enable Reader1
                chkCheckBox = New System.Windows.Forms.CheckBox()
                chkCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
                chkCheckBox.Location = New System.Drawing.Point(xLoc + 425, 2)
                chkCheckBox.Name = "chkUser" & counter1.ToString & "Reader1"
                chkCheckBox.Size = New System.Drawing.Size(16, 16)
                chkCheckBox.Tag = counter1
                chkCheckBox.TabIndex = 0
                chkCheckBox.Visible = blnCodeOnlyArm
                chkUserReader1Enable(counter1) = chkCheckBox
                pnlUser(counter1).Controls.Add(chkCheckBox)
                AddHandler chkCheckBox.Validated, AddressOf Me.ControlValidated
                AddHandler chkCheckBox.Click, AddressOf Me.RadioDevice_Reader_Click
                'Enable Reader2
                chkCheckBox = New System.Windows.Forms.CheckBox()
                chkCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
                chkCheckBox.Location = New System.Drawing.Point(xLoc + 445, 2)
                chkCheckBox.Name = "chkUser" & counter1.ToString & "Reader2"
                chkCheckBox.Size = New System.Drawing.Size(16, 16)
                chkCheckBox.Tag = counter1
                chkCheckBox.TabIndex = 0
                chkCheckBox.Visible = blnCodeOnlyArm
                chkUserReader2Enable(counter1) = chkCheckBox
                pnlUser(counter1).Controls.Add(chkCheckBox)
                AddHandler chkCheckBox.Validated, AddressOf Me.ControlValidated
                AddHandler chkCheckBox.Click, AddressOf Me.RadioDevice_Reader_Click
                'Enable Reader3
                chkCheckBox = New System.Windows.Forms.CheckBox()
                chkCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
                chkCheckBox.Location = New System.Drawing.Point(xLoc + 465, 2)
                chkCheckBox.Name = "chkUser" & counter1.ToString & "Reader3"
                chkCheckBox.Size = New System.Drawing.Size(16, 16)
                chkCheckBox.Tag = counter1
                chkCheckBox.TabIndex = 0
                chkCheckBox.Visible = blnCodeOnlyArm
                chkUserReader3Enable(counter1) = chkCheckBox
                pnlUser(counter1).Controls.Add(chkCheckBox)
                AddHandler chkCheckBox.Validated, AddressOf Me.ControlValidated
                AddHandler chkCheckBox.Click, AddressOf Me.RadioDevice_Reader_Click
            End If
            'Automatic Arming Enable (D16 2.2 UK)
            chkCheckBox = New System.Windows.Forms.CheckBox()
            chkCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
            chkCheckBox.Location = New System.Drawing.Point(xLoc + 485, 2)
            chkCheckBox.Name = "chkUser" & counter1.ToString & "AutoTime"
            chkCheckBox.Size = New System.Drawing.Size(16, 16)
            chkCheckBox.Tag = counter1
            chkCheckBox.TabIndex = 0
            ' Hidden unless automatic arming applies, but it is still loaded and saved like the
            ' others.
            chkCheckBox.Visible = blnAutomaticArmingEnable
            chkUserAutoTimeEnable(counter1) = chkCheckBox
            pnlUser(counter1).Controls.Add(chkCheckBox)
            AddHandler chkCheckBox.Validated, AddressOf Me.ControlValidated
            'Caption2
            lblUser2(counter1) = New System.Windows.Forms.Label()
            lblUser2(counter1).BackColor = System.Drawing.SystemColors.Control
            lblUser2(counter1).Location = New System.Drawing.Point(xLoc + 510, 0)
            lblUser2(counter1).Name = "lblUser" & counter1.ToString
            lblUser2(counter1).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            lblUser2(counter1).Size = New System.Drawing.Size(32, 20)
            lblUser2(counter1).TabIndex = 0
            lblUser2(counter1).Text = counter1.ToString
            lblUser2(counter1).TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            pnlUser(counter1).Controls.Add(lblUser2(counter1))

            pnlUser(counter1).ResumeLayout()
        Next

        'Master/Installer Code
        counter1 = intNumberOfUsers + 1
        yLoc = ((counter1 - 1) * 24) + 4

        pnlUser(counter1) = New System.Windows.Forms.Panel()
        pnlUser(counter1).SuspendLayout()
        'Panel1
        pnlUser(counter1).Location = New System.Drawing.Point(30, yLoc)
        pnlUser(counter1).Name = "Panel1"
        pnlUser(counter1).Size = New System.Drawing.Size(550, 24)
        pnlUser(counter1).TabIndex = 0
        pnlContent.Controls.Add(pnlUser(counter1))
        'Caption1
        lblInstallerCode = New System.Windows.Forms.Label()
        lblInstallerCode.BackColor = System.Drawing.SystemColors.Control
        lblInstallerCode.Location = New System.Drawing.Point(xLoc, 0)
        lblInstallerCode.Name = "lblInstallerCode"
        lblInstallerCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        lblInstallerCode.Size = New System.Drawing.Size(160, 20)
        lblInstallerCode.TabIndex = 0
        lblInstallerCode.Text = LocRM.GetString("InstallerCode")
        lblInstallerCode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        pnlUser(counter1).Controls.Add(lblInstallerCode)
        'Option
        lblInstallerCodeOption = New System.Windows.Forms.Label()
        lblInstallerCodeOption.BackColor = System.Drawing.SystemColors.Control
        lblInstallerCodeOption.Location = New System.Drawing.Point(xLoc + 170, 0)
        lblInstallerCodeOption.Name = "lblInstallerCodeOption"
        lblInstallerCodeOption.Size = New System.Drawing.Size(40, 20)
        lblInstallerCodeOption.TabIndex = 0
        lblInstallerCodeOption.Text = "P99E"
        lblInstallerCodeOption.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        pnlUser(counter1).Controls.Add(lblInstallerCodeOption)
        'Code
        txtInstallerCode = New System.Windows.Forms.TextBox()
        txtInstallerCode.Location = New System.Drawing.Point(xLoc + 215, 0)
        txtInstallerCode.Name = "txtMasterCode"
        txtInstallerCode.Size = New System.Drawing.Size(60, 20)
        txtInstallerCode.MaxLength = MaximumCodeLength
        ' Tag 99 makes Code_Validating send this box to the keypad rules. It also lets
        ' UserCode_Validating skip the leading-zero check and leave strUserCode unchanged.
        txtInstallerCode.Tag = InstallerCode
        txtInstallerCode.TabIndex = 0
        txtInstallerCode.Text = ""
        pnlUser(counter1).Controls.Add(txtInstallerCode)

        pnlUser(counter1).ResumeLayout(False)

        AddHandler txtInstallerCode.Enter, AddressOf EnterTextBoxToBeValidated
        AddHandler txtInstallerCode.Validated, AddressOf ControlValidated
        AddHandler txtInstallerCode.Validating, AddressOf Code_Validating
        AddHandler txtInstallerCode.KeyPress, AddressOf UserCode_KeyPress
        pnlContent.ResumeLayout(False)
    End Sub


    Private Sub pageD8_D16Users_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set before RefreshFormData runs, because that method does nothing while the flag is
        ' False.
        blnFormLoaded = True

        ' Controls must exist before any header is relabelled or data is loaded into the arrays.
        Me.CreatePageControls()

        ' This test is the negation of blnCodeOnlyArm in CreatePageControls. Older panels get the
        ' old option labels in the headers, and the headers for the already-hidden row columns are
        ' hidden too.
        If Globals.cCustomer.Version < 50 AndAlso Globals.cCustomer.ProductModel <> LorroTix.ProductModels.D16xCBus Then
            lblUserArmOnly.Text = LocRM.GetString("P11E-P25E:ArmOnly")
            lblUserArea1.Text = LocRM.GetString("P47E-P48E:Area1")
            lblUserArea2.Text = LocRM.GetString("P49E-P50E:Area2")
            lblUserRadioCode.Text = LocRM.GetString("P09E-P10E:RadioCode")
            lblUserCodeOnlyArm.Visible = False
            lblUserReader1Enable.Visible = False
            lblUserReader2Enable.Visible = False
            lblUserReader3Enable.Visible = False
            lblLineCodeOnlyArm.Visible = False
            lblLineReader1.Visible = False
            lblLineReader2.Visible = False
            lblLineReader3.Visible = False
        End If
        'Automatic Arming Enable (D16 2.2 UK)
        If Globals.cCustomer.Version < 60 OrElse Globals.cCustomer.ProductModel = LorroTix.ProductModels.D16xCBus Then
            lblUserAutoTimeEnable.Visible = False
            lblLineUserAutoTimeEnable.Visible = False
        End If

        CType(picKeypad.Image, Bitmap).MakeTransparent()
        CType(picRadioKey4Button.Image, Bitmap).MakeTransparent(Color.White)

        Me.NoYScrollControls.Add(picKeypad)
        Me.NoYScrollControls.Add(picRadioKey4Button)

        'Load codetype images
        imgCodeTypeAccessCard = My.Resources.CodeTypeAccessCard16
        imgCodeTypeAccessCard.MakeTransparent()
        imgCodeTypeKeypad = My.Resources.CodeTypeKeypad16
        imgCodeTypeKeypad.MakeTransparent()
        imgCodeTypeRadio = My.Resources.CodeTypeRadio16
        imgCodeTypeRadio.MakeTransparent()

        ' Data is loaded first, and then the rows whose options are flagged as changed are
        ' coloured red.
        Call Me.RefreshFormData()
        Call Me.CheckChanges()
    End Sub

    ''' <summary>
    ''' Shared by every editable control. Any completed validation marks the page dirty, even when
    ''' the value ends up unchanged.
    ''' </summary>
    Private Sub ControlValidated(ByVal sender As Object, ByVal e As System.EventArgs)
        blnDataChanged = True
    End Sub


    ''' <summary>
    ''' Makes sure the customer has a record, reads all of the customer's user rows, and copies each
    ''' row into its controls and code buffers. It visits users 1 to intNumberOfUsers and then row
    ''' 99 for the installer code.
    ''' </summary>
    Public Sub RefreshFormData()
        Dim counter1 As Integer
        Dim dr1 As DataRow
        Dim dt1 As DataTable
        Dim strSQL As String
        Dim strCustomerID As String
        Dim strTemp As String

        If blnFormLoaded = True Then
            dt1 = New DataTable()
            strCustomerID = Globals.cCustomer.CustomerID.ToString()
            clsDatabase.CreateRecordIfNotExisting(PageTable, strCustomerID)
            strSQL = "SELECT * from tblD8_D16Users WHERE CustomerID = " + strCustomerID
            If clsDatabase.FillDataTable(dt1, strSQL) = True Then
                Try
                    ' When counter1 passes the last user it is set to 99. That row is processed
                    ' and the loop then ends, since the next value is 100. With 15 users the
                    ' visits are 1..15 and then 99.
                    For counter1 = 1 To InstallerCode
                        If counter1 > intNumberOfUsers Then
                            counter1 = InstallerCode
                        End If

                        ' Takes the first matching row. If a user number has no row this throws,
                        ' the Catch shows the message, and any rows after it stay unloaded.
                        dr1 = dt1.Select("UserNumber = " + counter1.ToString())(0)

                        If counter1 < InstallerCode Then
                            ' Each user starts as keypad. For users above 1, a checked radio key
                            ' wins and clears the reader boxes; otherwise any checked reader makes
                            ' the row a card user. User 1 always stays keypad.
                            OriginalUserType(counter1) = UserTypes.KeypadCode
                            txtUserName(counter1).Text = dr1.Item("UserName").ToString()
                            chkUserArea1(counter1).Checked = CBool(dr1.Item("UserArea1"))
                            chkUserArea2(counter1).Checked = CBool(dr1.Item("UserArea2"))
                            chkUserCodeOnlyArm(counter1).Checked = CBool(dr1.Item("UserCodeOnlyArm"))
                            If counter1 > 1 Then
                                chkUserArmOnly(counter1).Checked = CBool(dr1.Item("UserArmOnly"))
                                chkUserRadioKey(counter1).Checked = CBool(dr1.Item("UserRadioKey"))
                                If chkUserRadioKey(counter1).Checked = True Then
                                    chkUserReader1Enable(counter1).Checked = False
                                    chkUserReader2Enable(counter1).Checked = False
                                    chkUserReader3Enable(counter1).Checked = False
                                    OriginalUserType(counter1) = UserTypes.RadioKey
                                Else
                                    chkUserReader1Enable(counter1).Checked = CBool(dr1.Item("UserReader1Enable"))
                                    chkUserReader2Enable(counter1).Checked = CBool(dr1.Item("UserReader2Enable"))
                                    chkUserReader3Enable(counter1).Checked = CBool(dr1.Item("UserReader3Enable"))
                                    If chkUserReader1Enable(counter1).Checked = True OrElse chkUserReader2Enable(counter1).Checked = True OrElse chkUserReader3Enable(counter1).Checked = True Then
                                        OriginalUserType(counter1) = UserTypes.WiegandReader
                                    End If
                                End If
                            End If
                            'Automatic Arming Enable (D16 2.2 UK)
                            chkUserAutoTimeEnable(counter1).Checked = CBool(dr1.Item("UserAutoTimeEnable"))

                            ' All three buffers are reset so that values from an earlier load or
                            ' another type do not carry over. Only the buffer for the detected
                            ' type receives the UserCode column.
                            strUserCode(counter1) = ""
                            strRadioCode(counter1) = EMPTY_CODE
                            strWiegandCode(counter1) = ""

                            Select Case OriginalUserType(counter1)
                                Case UserTypes.KeypadCode
                                    strUserCode(counter1) = dr1.Item("UserCode").ToString()
                                    txtUserCode(counter1).Enabled = True
                                    txtUserCode(counter1).MaxLength = MaximumCodeLength
                                    txtUserCode(counter1).Text = strUserCode(counter1)
                                    picCodeType(counter1).Image = imgCodeTypeKeypad
                                Case UserTypes.RadioKey
                                    strRadioCode(counter1) = dr1.Item("UserCode").ToString()
                                    txtUserCode(counter1).Enabled = False
                                    txtUserCode(counter1).MaxLength = MaximumCodeLength
                                    ' A radio code is never shown or edited. The box is disabled,
                                    ' shows asterisks when a code exists, and the real value stays
                                    ' in strRadioCode for saving.
                                    If strRadioCode(counter1) <> EMPTY_CODE Then
                                        txtUserCode(counter1).Text = "******"
                                    End If
                                    picCodeType(counter1).Image = imgCodeTypeRadio
                                Case UserTypes.WiegandReader
                                    strTemp = dr1.Item("UserCode").ToString()
                                    If strTemp <> EMPTY_CODE Then
                                        ' The stored value is 6 hex digits: 2 for the site and 4
                                        ' for the ID. For example "0A1F40" gives site 10 shown as
                                        ' "010" and ID 8000 shown as "08000", so the box shows
                                        ' "01008000".
                                        strWiegandCode(counter1) = CInt("&H" + strTemp.Substring(0, 2)).ToString("D3") + CInt("&H" + strTemp.Substring(2, 4)).ToString("D5")
                                    End If
                                    txtUserCode(counter1).Enabled = True
                                    txtUserCode(counter1).MaxLength = WiegandCodeLength
                                    txtUserCode(counter1).Text = strWiegandCode(counter1)
                                    picCodeType(counter1).Image = imgCodeTypeAccessCard
                            End Select
                        Else
                            ' The installer row only has a code; it is shown as stored, with no
                            ' type conversion.
                            txtInstallerCode.Text = dr1.Item("UserCode").ToString()
                        End If
                    Next
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "General Error")
                End Try
            Else
                MessageBox.Show("Error Loading Data", "Database Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            ' Setting control values in code does not raise Validated, so clearing here keeps a
            ' fresh load from counting as an edit.
            blnDataChanged = False
        End If
    End Sub

    ''' <summary>
    ''' Reads the changed-option flags from CheckData.OptionsChanged and paints the matching
    ''' controls red. Each column's flags start at a fixed base index and user N reads base + N - 1,
    ''' so for user 3 the option label reads 601 and Area1 reads 714. Colours are only ever set to
    ''' red here, never reset.
    ''' </summary>
    Private Sub CheckChanges()
        Dim ba_blnResult() As Boolean
        Dim counter1, counter2 As Integer

        ba_blnResult = CheckData.OptionsChanged

        For counter1 = 1 To intNumberOfUsers
            counter2 = counter1 - 1

            If ba_blnResult(599 + counter2) Then
                lblUserCodeOption(counter1).ForeColor = Color.Red
            End If
            If ba_blnResult(712 + counter2) Then
                chkUserArea1(counter1).BackColor = Color.Red
            End If
            If ba_blnResult(768 + counter2) Then
                chkUserArea2(counter1).BackColor = Color.Red
            End If
            If ba_blnResult(880 + counter2) Then
                chkUserCodeOnlyArm(counter1).BackColor = Color.Red
            End If
            If counter1 > 1 Then
                If ba_blnResult(824 + counter2) Then
                    chkUserArmOnly(counter1).BackColor = Color.Red
                End If
                If ba_blnResult(936 + counter2) Then
                    chkUserRadioKey(counter1).BackColor = Color.Red
                End If
                If ba_blnResult(992 + counter2) Then
                    chkUserReader1Enable(counter1).BackColor = Color.Red
                End If
                If ba_blnResult(1048 + counter2) Then
                    chkUserReader2Enable(counter1).BackColor = Color.Red
                End If
                If ba_blnResult(1104 + counter2) Then
                    chkUserReader3Enable(counter1).BackColor = Color.Red
                End If
            End If
            If ba_blnResult(1160 + counter2) Then
                chkUserAutoTimeEnable(counter1).BackColor = Color.Red
            End If
        Next

        ' The installer option uses a single fixed index rather than a per-user offset.
        If ba_blnResult(655) Then
            lblInstallerCodeOption.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Doubles single quotes so the value can sit inside a '...' SQL literal; "it's" becomes
    ''' "it''s". Nothing is returned unchanged.
    ''' </summary>
    Private Shared Function EscapeSqlText(ByVal value As String) As String
        If value Is Nothing Then
            Return value
        End If
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Builds one UPDATE statement per user and one for the installer row, in the same 1..users
    ''' then 99 order as the load, and runs them as one batch. The dirty flag is cleared only when
    ''' the batch reports success.
    ''' </summary>
    Private Sub UpdateDatabase()
        Dim ra_strSQL As List(Of String)
        Dim strSQL As String
        Dim counter1 As Integer
        Dim strUserCode As String

        ra_strSQL = New List(Of String)

        For counter1 = 1 To InstallerCode
            If counter1 > intNumberOfUsers Then
                counter1 = InstallerCode
            End If

            strSQL = "UPDATE tblD8_D16Users SET "

            If counter1 < InstallerCode Then
                ' Chooses the stored form of the code. User 1, or any row with neither radio nor
                ' reader checked, saves the box text. Radio rows save the hidden strRadioCode,
                ' because the box only shows asterisks. An empty card row saves the empty marker.
                ' Any other card row is converted back to hex.
                If counter1 = 1 OrElse (chkUserRadioKey(counter1).Checked = False AndAlso chkUserReader1Enable(counter1).Checked = False AndAlso chkUserReader2Enable(counter1).Checked = False AndAlso chkUserReader3Enable(counter1).Checked = False) Then
                    strUserCode = txtUserCode(counter1).Text
                ElseIf chkUserRadioKey(counter1).Checked Then
                    strUserCode = strRadioCode(counter1)
                ElseIf txtUserCode(counter1).Text = "" Then
                    strUserCode = EMPTY_CODE
                Else
                    ' This reverses the load conversion: "01008000" gives 10 as "0A" and 8000 as
                    ' "1F40", so "0A1F40" is stored. The site and ID limits in Wiegand_Validating
                    ' keep the result to 2 and 4 hex digits.
                    strUserCode = CInt(txtUserCode(counter1).Text.Substring(0, 3)).ToString("X2") + CInt(txtUserCode(counter1).Text.Substring(3, 5)).ToString("X4")
                End If

                ' User 1 has no controls for these columns, so fixed False values are written.
                If counter1 = 1 Then
                    strSQL += "UserArmOnly = False, "
                    strSQL += "UserRadioKey = False, "
                    strSQL += "UserReader1Enable = False, "
                    strSQL += "UserReader2Enable = False, "
                    strSQL += "UserReader3Enable = False, "
                Else
                    ' Checked.ToString() yields True or False, which are written into the SQL as
                    ' bare, unquoted literals.
                    strSQL += "UserArmOnly = " + chkUserArmOnly(counter1).Checked.ToString() + ", "
                    strSQL += "UserRadioKey = " + chkUserRadioKey(counter1).Checked.ToString() + ", "
                    strSQL += "UserReader1Enable = " + chkUserReader1Enable(counter1).Checked.ToString() + ", "
                    strSQL += "UserReader2Enable = " + chkUserReader2Enable(counter1).Checked.ToString() + ", "
                    strSQL += "UserReader3Enable = " + chkUserReader3Enable(counter1).Checked.ToString() + ", "
                End If
                'Automatic Arming Enable (D16 2.2 UK)
                strSQL += "UserAutoTimeEnable = " + chkUserAutoTimeEnable(counter1).Checked.ToString() + ", "
                strSQL += "UserCodeOnlyArm = " + chkUserCodeOnlyArm(counter1).Checked.ToString() + ", "
                strSQL += "UserCode = '" + EscapeSqlText(strUserCode) + "', "
                strSQL += "UserName = '" + EscapeSqlText(txtUserName(counter1).Text) + "', "
                strSQL += "UserArea1 = " + chkUserArea1(counter1).Checked.ToString() + ", "
                strSQL += "UserArea2 = " + chkUserArea2(counter1).Checked.ToString()
            Else
                ' The installer row updates only its code column.
                strSQL += "UserCode = '" + EscapeSqlText(txtInstallerCode.Text) + "'"
            End If

            ' Rows are matched on customer and UserNumber; the installer row uses 99.
            strSQL += " WHERE CustomerID = " + Globals.cCustomer.CustomerID.ToString() + " AND UserNumber = " + counter1.ToString()

            ra_strSQL.Add(strSQL)
        Next

        If clsDatabase.ExecuteSQLUpdateStatement(ra_strSQL) = False Then
            MsgBox("Update Failed.", MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "Update")
        Else
            blnDataChanged = False
        End If
    End Sub

    ''' <summary>
    ''' Runs on Enter for every code box and records the text the validators restore on rejection.
    ''' </summary>
    Private Sub EnterTextBoxToBeValidated(ByVal sender As Object, ByVal e As System.EventArgs)
        strOriginalCode = DirectCast(sender, TextBox).Text
    End Sub

    ''' <summary>
    ''' Like "#" matches a single digit. Other printable characters (space and above) are swallowed,
    ''' while control keys such as Backspace still get through.
    ''' </summary>
    Private Sub UserCode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Not CStr(e.KeyChar) Like "#" Then
            ' Stop the character from being entered into the control
            If e.KeyChar >= " "c Then e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Sends the box to the right validator using the user number in its Tag. The master (1) and
    ''' installer (99) always use keypad rules. Other users use card rules when any reader is
    ''' checked, and keypad rules otherwise.
    ''' </summary>
    Private Sub Code_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Dim intUser As Integer

        intUser = CInt(DirectCast(sender, TextBox).Tag)

        If intUser = 1 OrElse intUser = InstallerCode Then
            UserCode_Validating(sender, e)
        Else
            If chkUserReader1Enable(intUser).Checked = True OrElse chkUserReader2Enable(intUser).Checked = True OrElse chkUserReader3Enable(intUser).Checked = True Then
                Wiegand_Validating(sender, e)
            Else
                UserCode_Validating(sender, e)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies the keypad code rules. An empty code is allowed except for the master and installer.
    ''' Otherwise the length must be 3 to 6, user codes cannot start with 0, and the code must not
    ''' match or be "similar" to the displayed text of any other row, including the installer. On
    ''' any failure it cancels, shows an error, and restores the code from Enter.
    ''' </summary>
    Private Sub UserCode_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Dim intUser As Integer
        Dim intCheck As Integer
        Dim strCode As String
        Dim strTemp As String

        intUser = CInt(DirectCast(sender, TextBox).Tag)

        strCode = DirectCast(sender, TextBox).Text

        If strCode = "" Then
            If intUser = 1 Then
                ' Cancelling keeps focus in the box. Restoring and selecting the earlier text lets
                ' the user simply type over it.
                e.Cancel = True
                MessageBox.Show(LocRM.GetString("MasterCodeCannotBeNothing"), LocRM.GetString("CodeError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                DirectCast(sender, TextBox).Text = strOriginalCode
                DirectCast(sender, TextBox).SelectAll()
            ElseIf intUser = InstallerCode Then
                e.Cancel = True
                MessageBox.Show(LocRM.GetString("InstallerCodeCannotBeNothing"), LocRM.GetString("CodeError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                DirectCast(sender, TextBox).Text = strOriginalCode
                DirectCast(sender, TextBox).SelectAll()
            Else
                ' An empty user code is accepted and kept in the keypad buffer.
                strUserCode(intUser) = strCode
            End If
        Else
            If strCode.Length < MinimumCodeLength OrElse strCode.Length > MaximumCodeLength Then
                e.Cancel = True
                MessageBox.Show(LocRM.GetString("CodeMustBeBetween3And6Digits"), LocRM.GetString("CodeError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                DirectCast(sender, TextBox).Text = strOriginalCode
                DirectCast(sender, TextBox).SelectAll()
            ElseIf intUser <> InstallerCode AndAlso strCode.StartsWith("0") Then
                e.Cancel = True
                MessageBox.Show(LocRM.GetString("UserCodeCannotStartWith0"), LocRM.GetString("CodeError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                DirectCast(sender, TextBox).Text = strOriginalCode
                DirectCast(sender, TextBox).SelectAll()
            Else
                ' The same jump as in RefreshFormData, so the installer code is checked after the
                ' last user.
                For intCheck = 1 To InstallerCode
                    If intCheck > intNumberOfUsers Then
                        intCheck = InstallerCode
                    End If

                    If intCheck <> intUser Then
                        If intCheck = InstallerCode Then
                            strTemp = txtInstallerCode.Text
                        Else
                            ' Compares against what other rows show, so a radio row's asterisks or
                            ' a card row's 8 digits take part in the comparison as plain text.
                            strTemp = txtUserCode(intCheck).Text
                        End If

                        If strTemp = strCode Then
                            Dim strFirstCode As String
                            Dim strSecondCode As String

                            strFirstCode = CStr(IIf(intUser <> InstallerCode, LocRM.GetString("UserCode") + " " + intUser.ToString(), LocRM.GetString("Installer Code")))
                            strSecondCode = CStr(IIf(intCheck <> InstallerCode, LocRM.GetString("UserCode") + " " + intCheck.ToString(), LocRM.GetString("Installer Code")))

                            e.Cancel = True
                            MessageBox.Show(strFirstCode + " " + LocRM.GetString("CannotBeTheSameAs") + " " + strSecondCode + ".", LocRM.GetString("CodeError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            DirectCast(sender, TextBox).Text = strOriginalCode
                            DirectCast(sender, TextBox).SelectAll()
                            Exit Sub
                        ElseIf strTemp <> "" Then
                            ' Two codes count as similar when one equals the other without its
                            ' first digit. For example, "1234" is rejected when another row holds
                            ' "234", and "234" is rejected when another holds "1234". strTemp is
                            ' known to be non-empty here, and strCode has at least 3 characters.
                            If (strTemp = strCode.Substring(1)) OrElse (strTemp.Substring(1) = strCode) Then
                                Dim strFirstCode As String
                                Dim strSecondCode As String

                                strFirstCode = CStr(IIf(intUser <> InstallerCode, LocRM.GetString("UserCode") + " " + intUser.ToString(), LocRM.GetString("Installer Code")))
                                strSecondCode = CStr(IIf(intCheck <> InstallerCode, LocRM.GetString("UserCode") + " " + intCheck.ToString(), LocRM.GetString("Installer Code")))

                                e.Cancel = True
                                MessageBox.Show(strFirstCode + " " + LocRM.GetString("CannotBeSimilarTo") + " " + strSecondCode + ".", LocRM.GetString("CodeError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                DirectCast(sender, TextBox).Text = strOriginalCode
                                DirectCast(sender, TextBox).SelectAll()
                                Exit Sub
                            End If
                        End If
                    End If
                Next

                ' Only user rows are buffered. The installer code is read straight from its box at
                ' save time.
                If intUser < InstallerCode Then
                    strUserCode(intUser) = strCode
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies the access card rules. An empty entry is accepted and saved as the empty marker.
    ''' Otherwise it must be exactly 8 digits, the site (first 3) must be at most 255, and the ID
    ''' (last 5) must be at most 65535, so the values fit the 2 and 4 hex digits used when saving.
    ''' </summary>
    Private Sub Wiegand_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Dim intUser As Integer
        Dim intCheck As Integer
        Dim strCode As String
        Dim intWiegandSiteCode As Integer
        Dim intWiegandIDCode As Integer

        intUser = CInt(DirectCast(sender, TextBox).Tag)

        strCode = DirectCast(sender, TextBox).Text

        If strCode.Length = 0 Then
            strWiegandCode(intUser) = strCode
        Else
            If strCode.Length <> WiegandCodeLength OrElse Not strCode Like "########" Then
                e.Cancel = True
                MessageBox.Show(LocRM.GetString("AccessCardCodeMustBe8Digits"), LocRM.GetString("WiegandCodeError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                DirectCast(sender, TextBox).Text = strOriginalCode
                DirectCast(sender, TextBox).SelectAll()
                Exit Sub
            Else
                intWiegandSiteCode = CInt(strCode.Substring(0, 3))
                intWiegandIDCode = CInt(strCode.Substring(3, 5))
                If intWiegandSiteCode > 255 Then
                    e.Cancel = True
                    MessageBox.Show(LocRM.GetString("WiegandSiteCodeRange"), LocRM.GetString("WiegandCodeError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    DirectCast(sender, TextBox).Text = strOriginalCode
                    DirectCast(sender, TextBox).SelectAll()
                    Exit Sub
                ElseIf intWiegandIDCode >= 65536.0 Then
                    e.Cancel = True
                    MessageBox.Show(LocRM.GetString("WiegandIdCodeRange"), LocRM.GetString("WiegandCodeError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    DirectCast(sender, TextBox).Text = strOriginalCode
                    DirectCast(sender, TextBox).SelectAll()
                    Exit Sub
                End If
            End If

            ' The duplicate check covers only the user rows' displayed text, not the installer
            ' code.
            For intCheck = 1 To intNumberOfUsers
                If intCheck <> intUser Then
                    If txtUserCode(intCheck).Text = strCode Then
                        e.Cancel = True
                        MessageBox.Show(LocRM.GetString("AccessCode") & " " & intUser.ToString() & " " & LocRM.GetString("CannotBeTheSameAsAccessCode") & " " & intCheck.ToString() & ".", LocRM.GetString("WiegandCodeError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        DirectCast(sender, TextBox).Text = strOriginalCode
                        DirectCast(sender, TextBox).SelectAll()
                        Exit Sub
                    End If
                End If
            Next

            strWiegandCode(intUser) = strCode
        End If
    End Sub

    ''' <summary>
    ''' Pending edits are validated first, because a box that still has focus has not raised
    ''' Validating or Validated yet, and its change could otherwise be missed.
    ''' </summary>
    Friend Sub SaveFormData()
        Call EnsureValidate()
        If blnDataChanged = True Then
            Call UpdateDatabase()
        End If
    End Sub

    ''' <summary>
    ''' Moving focus forces the active control to lose focus and run validation. Two moves are used
    ''' so that even when user 1's Area1 box is the active one, it still loses focus.
    ''' </summary>
    Private Sub EnsureValidate()
        If Me.ActiveControl IsNot Nothing Then
            chkUserArea1(2).Focus()
            chkUserArea1(1).Focus()
        End If
    End Sub

    ''' <summary>
    ''' Keeps the radio key and the readers mutually exclusive on a row, while allowing any mix of
    ''' the three readers. It then switches the code box to the buffer and limits for the row's new
    ''' type. It reads the clicked box's state after the click.
    ''' </summary>
    Private Sub RadioDevice_Reader_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim intUser As Integer

        intUser = CInt(DirectCast(sender, CheckBox).Tag)

        If DirectCast(sender, CheckBox).Name.EndsWith("RadioKey") Then
            chkUserReader1Enable(intUser).Checked = False
            chkUserReader2Enable(intUser).Checked = False
            chkUserReader3Enable(intUser).Checked = False
        Else
            chkUserRadioKey(intUser).Checked = False
        End If

        ' A radio code is masked and cannot be edited. Card codes allow 8 digits and keypad codes
        ' allow 6, and each restores the value last held in its own buffer.
        If chkUserRadioKey(intUser).Checked = True Then
            txtUserCode(intUser).Enabled = False
            txtUserCode(intUser).MaxLength = MaximumCodeLength
            If strRadioCode(intUser) = EMPTY_CODE Then
                txtUserCode(intUser).Text = ""
            Else
                txtUserCode(intUser).Text = "******"
            End If
            picCodeType(intUser).Image = imgCodeTypeRadio
        ElseIf chkUserReader1Enable(intUser).Checked = True OrElse chkUserReader2Enable(intUser).Checked = True OrElse chkUserReader3Enable(intUser).Checked = True Then
            txtUserCode(intUser).Enabled = True
            txtUserCode(intUser).MaxLength = WiegandCodeLength
            txtUserCode(intUser).Text = strWiegandCode(intUser)
            picCodeType(intUser).Image = imgCodeTypeAccessCard
        Else
            txtUserCode(intUser).Enabled = True
            txtUserCode(intUser).MaxLength = MaximumCodeLength
            txtUserCode(intUser).Text = strUserCode(intUser)
            picCodeType(intUser).Image = imgCodeTypeKeypad
        End If
    End Sub

    ''' <summary>
    ''' Resets every user to keypad. User 1 gets the master name and the code "123"; all other users
    ''' lose their name, codes, radio and reader settings, and automatic arming. Area and arm
    ''' options and the installer code are left as they are.
    ''' </summary>
    Private Sub btnClearUserCodes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearUserCodes.Click
        Dim counter1 As Integer

        For counter1 = 1 To intNumberOfUsers
            OriginalUserType(counter1) = UserTypes.KeypadCode
            picCodeType(counter1).Image = imgCodeTypeKeypad
            If counter1 = 1 Then
                txtUserName(counter1).Text = LocRM.GetString("MasterCode") 'Master Code
                strUserCode(counter1) = "123"
            Else
                txtUserName(counter1).Text = ""
                strUserCode(counter1) = ""
                strRadioCode(counter1) = EMPTY_CODE
                strWiegandCode(counter1) = ""
                txtUserCode(counter1).Enabled = True
                chkUserRadioKey(counter1).Checked = False
                chkUserReader1Enable(counter1).Checked = False
                chkUserReader2Enable(counter1).Checked = False
                chkUserReader3Enable(counter1).Checked = False
                'Automatic Arming Enable ( D16 2.2 UK)
                chkUserAutoTimeEnable(counter1).Checked = False
            End If
            ' Shows the reset keypad buffer in each row's code box.
            txtUserCode(counter1).Text = strUserCode(counter1)
        Next

        ' Set directly, because changing controls in code does not raise the Validated events that
        ' usually mark the page dirty.
        blnDataChanged = True
    End Sub

    Private Sub pnlContent_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlContent.Paint

    End Sub
End Class
