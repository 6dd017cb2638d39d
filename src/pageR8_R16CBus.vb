' Builds a settings page with sixteen rows of C-Bus output controls, an enable box and two ARM
' address fields, and loads and saves them through OleDb against the current customer's
' tblR8_R16CBus row. Each row's txtValue box holds a packed code: a two-digit event, a one-digit
' application identity, a two-digit function, a three-digit identity and an optional three-digit
' argument. Every editing path rewrites that string and then calls UpdateOutputControlDisplay,
' which re-derives the row's combos and boxes from it. The row combos and the identity and
' argument boxes splice their part into the code, while text typed straight into txtValue is
' checked by CBusOutputControl_Validating. Validated handlers set blnDataChanged, and SaveFormData
' forces any pending validation before it writes, so the Load order FillComboBoxes, then
' RefreshFormData, then CheckChanges matters.
Imports System.ComponentModel
Imports System.Data.OleDb

Public Class pageR8_R16CBus

#Region "Class Data"

    ''' <summary>
    ''' Raised by the Validated handlers and read, then cleared, by SaveFormData; the database is
    ''' written only while it is True.
    ''' </summary>
    Private blnDataChanged As Boolean                'Set if data is modified on the form
    ''' <summary>
    ''' Guards RefreshFormData, which returns at once until the Load handler sets this, so a refresh
    ''' requested before load leaves the controls untouched.
    ''' </summary>
    Private blnFormLoaded As Boolean                 'Set when the form has finished loading
    ''' <summary>
    ''' Text a row text box held when it was entered, captured by EnterTextBoxToBeValidated; one
    ''' field serves all 48 row text boxes, so it only describes the box that currently has focus.
    ''' </summary>
    Private strOriginalText As String


    ''' <summary>
    ''' Row arrays are sized 0 to 16 by CreatePageControls, but only indexes 1 to 16 are filled;
    ''' each control's Tag holds its row number so shared handlers can index back into these arrays.
    ''' </summary>
    Friend lblOption() As Label
    Friend cboEvent(), cboApplicationIdentity(), cboFunctionality() As ComboBox
    ''' <summary>
    ''' txtValue holds the row's packed code and is the master copy; txtIdentity shows characters
    ''' 5-7 and txtArgument characters 8-10, and both write back into it.
    ''' </summary>
    Friend txtIdentity(), txtArgument(), txtValue() As TextBox
    'Combo Box Items
    Private oApplicationIdentity(2), oFunctionLighting(21), oFunctionTriggerControl(2), oFunctionEnableControl(0) As Object

    'Constant Data
    Private Const NumberOfOptions As Integer = 16                  'Number of configurable C-Bus options

#End Region

#Region "Form Methods"

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        CreatePageControls()

    End Sub

    Private Sub CreatePageControls()
        ReDim lblOption(16), cboEvent(16), cboApplicationIdentity(16), cboFunctionality(16), _
         txtIdentity(16), txtArgument(16), txtValue(16)

        Dim intLoop As Integer
        Dim intYPos As Integer

        ' Layout is suspended while the 112 row controls (seven per row) are added, and
        ' ResumeLayout applies it once at the end.
        Me.SuspendLayout()

        For intLoop = 1 To 16
            ' Rows are 22 pixels apart starting at 62, so row 1 sits at y 62 and row 16 at 15 * 22
            ' + 62 = 392; each column has a fixed x position.
            intYPos = (intLoop - 1) * 22 + 62
            lblOption(intLoop) = New Label()
            lblOption(intLoop).BackColor = System.Drawing.SystemColors.Control
            lblOption(intLoop).Location = New System.Drawing.Point(16, intYPos)
            lblOption(intLoop).Name = "lblOption" & intLoop.ToString
            lblOption(intLoop).Size = New System.Drawing.Size(40, 20)
            lblOption(intLoop).TabIndex = 0
            ' Row labels run from P151E for row 1 to P166E for row 16.
            lblOption(intLoop).Text = "P" & (intLoop + 150).ToString & "E"
            lblOption(intLoop).TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.Controls.Add(lblOption(intLoop))

            'Set up lblEvent controls
            cboComboBox = New ComboBox()
            cboComboBox.DropDownStyle = ComboBoxStyle.DropDownList
            cboComboBox.Location = New System.Drawing.Point(66, intYPos)
            cboComboBox.MaxDropDownItems = 16
            cboComboBox.Name = "cboApplicationIdentity" & intLoop.ToString
            cboComboBox.Size = New System.Drawing.Size(225, 21)
            ' Tag carries the row number so the shared SelectionChangeCommitted handler knows
            ' which row's code to rewrite.
            cboComboBox.Tag = intLoop
            cboComboBox.TabIndex = 0
            cboEvent(intLoop) = cboComboBox
            Me.Controls.Add(cboComboBox)
            ' Validated only marks the page dirty; the code itself is rewritten by
            ' SelectionChangeCommitted, which fires for user picks and not for the selections
            ' UpdateOutputControlDisplay makes in code.
            AddHandler cboEvent(intLoop).Validated, AddressOf Control_Validated
            AddHandler cboEvent(intLoop).SelectionChangeCommitted, AddressOf CBusEvent_SelectionChangeCommitted

            'Set up lblApplicationIdentity controls
            cboComboBox = New ComboBox()
            cboComboBox.DropDownStyle = ComboBoxStyle.DropDownList
            cboComboBox.Location = New System.Drawing.Point(301, intYPos)
            cboComboBox.MaxDropDownItems = 10
            cboComboBox.Name = "cboApplicationIdentity" & intLoop.ToString
            cboComboBox.Size = New System.Drawing.Size(120, 21)
            cboComboBox.Tag = intLoop
            cboComboBox.TabIndex = 0
            cboApplicationIdentity(intLoop) = cboComboBox
            Me.Controls.Add(cboComboBox)
            ' Same pairing as the event combo: the Validated handler marks the page dirty, and the
            ' commit handler rewrites the application digit and function of the code.
            AddHandler cboApplicationIdentity(intLoop).Validated, AddressOf Control_Validated
            AddHandler cboApplicationIdentity(intLoop).SelectionChangeCommitted, AddressOf CBusApplicationIdentity_SelectionChangeCommitted

            'Set up lblFunctionality controls
            cboComboBox = New ComboBox()
            cboComboBox.DropDownStyle = ComboBoxStyle.DropDownList
            cboComboBox.Location = New System.Drawing.Point(431, intYPos)
            cboComboBox.MaxDropDownItems = 10
            cboComboBox.Name = "cboApplicationIdentity" & intLoop.ToString
            cboComboBox.Size = New System.Drawing.Size(150, 21)
            cboComboBox.Tag = intLoop
            cboComboBox.TabIndex = 0
            cboFunctionality(intLoop) = cboComboBox
            Me.Controls.Add(cboComboBox)
            AddHandler cboFunctionality(intLoop).Validated, AddressOf Control_Validated
            ' A function pick rewrites digits 3-4 and adds or drops the argument to match the
            ' chosen function.
            AddHandler cboFunctionality(intLoop).SelectionChangeCommitted, AddressOf CBusFunction_SelectionChangeCommitted

            'Set up lblValue controls
            '___________Identity___________
            txtTextBox = New TextBox()
            txtTextBox.Location = New System.Drawing.Point(591, intYPos)
            txtTextBox.Name = "txtIdentity" & intLoop.ToString
            txtTextBox.Size = New System.Drawing.Size(55, 20)
            ' Three characters match the three-digit identity slot of the packed code.
            txtTextBox.MaxLength = 3
            txtTextBox.TabIndex = 0
            txtTextBox.Tag = intLoop
            txtTextBox.TextAlign = HorizontalAlignment.Center
            txtTextBox.Text = ""

            txtIdentity(intLoop) = txtTextBox
            Me.Controls.Add(txtTextBox)
            ' Each box records its text on entry so that a failed validation can put it back.
            AddHandler txtIdentity(intLoop).Enter, AddressOf EnterTextBoxToBeValidated
            AddHandler txtIdentity(intLoop).Validating, AddressOf txtIdentity_Validating
            AddHandler txtIdentity(intLoop).Validated, AddressOf txtIdentity_Validated

            '_____________Value_____________
            txtTextBox = New TextBox()
            txtTextBox.Location = New System.Drawing.Point(656, intYPos)
            txtTextBox.Name = "txtArgument" & intLoop.ToString
            txtTextBox.Size = New System.Drawing.Size(55, 20)
            ' Three characters match the optional argument slot at positions 8-10.
            txtTextBox.MaxLength = 3
            txtTextBox.TabIndex = 0
            txtTextBox.Tag = intLoop
            txtTextBox.TextAlign = HorizontalAlignment.Center
            txtTextBox.Text = ""

            txtArgument(intLoop) = txtTextBox
            Me.Controls.Add(txtTextBox)
            AddHandler txtArgument(intLoop).Enter, AddressOf EnterTextBoxToBeValidated
            AddHandler txtArgument(intLoop).Validating, AddressOf txtArgument_Validating
            AddHandler txtArgument(intLoop).Validated, AddressOf txtArgument_Validated

            txtTextBox = New TextBox()
            txtTextBox.Location = New System.Drawing.Point(721, intYPos)
            txtTextBox.Name = "txtValue" & intLoop.ToString
            txtTextBox.Size = New System.Drawing.Size(90, 20)
            ' Eleven is the longest valid packed code: 2 + 1 + 2 + 3 + 3 digits.
            txtTextBox.MaxLength = 11
            txtTextBox.TabIndex = 0
            txtTextBox.Tag = intLoop
            txtTextBox.Text = ""

            txtValue(intLoop) = txtTextBox
            Me.Controls.Add(txtTextBox)
            AddHandler txtValue(intLoop).Enter, AddressOf EnterTextBoxToBeValidated
            ' Only digits and control keys get through here; the structure of the code is checked
            ' when focus leaves, in CBusOutputControl_Validating.
            AddHandler txtValue(intLoop).KeyPress, AddressOf NumericTextBox_KeyPress
            AddHandler txtValue(intLoop).Validating, AddressOf CBusOutputControl_Validating
            AddHandler txtValue(intLoop).Validated, AddressOf CBusOutputControl_Validated

        Next intLoop
        Me.ResumeLayout()

    End Sub

    Private Sub pageR8_R16CBus_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The flag is set first because RefreshFormData returns early without it.
        blnFormLoaded = True

        ' Combos and item arrays must be filled before the data load, because
        ' UpdateOutputControlDisplay adds these arrays to the row combos and selects from them.
        FillComboBoxes()

        RefreshFormData()

        ' Runs after the data load so the changed-option highlighting is applied to the filled
        ' page.
        CheckChanges()

    End Sub

    ''' <summary>
    ''' Forces validation first so that an edit still sitting in the focused control is checked and
    ''' flagged before the flag is tested.
    ''' </summary>
    Public Sub SaveFormData()
        'Called from frmMainDialog when saving form data

        EnsureValidate()
        If blnDataChanged Then UpdateDatabase()
        ' Cleared even when UpdateDatabase reports a failure, so another save writes nothing
        ' unless something is edited again.
        blnDataChanged = False

    End Sub

    ''' <summary>
    ''' Event codes follow ranges: zone n alone is n, zone n with area armed is 40 + n, zone n with
    ''' panel disarmed is 70 + n, and 96-99 are panel-wide; zone 3 with panel disarmed, for example,
    ''' is 73. R8CBus gets zones 1-8 (29 items) and other models zones 1-16 (53 items), matching the
    ''' ranges CBusOutputControl_Validating accepts.
    ''' </summary>
    Private Sub FillComboBoxes()

        Dim intLoop As Integer

        Dim oEventOptions() As Object                   'Object array to hold list of valid options

        'Populate the Event Options Combo Boxes

        If Globals.cCustomer.ProductModel = LorroTix.ProductModels.R8CBus Then
            ReDim oEventOptions(28)
            oEventOptions(0) = New ListItemNumeric("None", 0)
            oEventOptions(1) = New ListItemNumeric("End of Exit Delay", 96)
            oEventOptions(2) = New ListItemNumeric("Alarm", 97)
            oEventOptions(3) = New ListItemNumeric("Panel Disarmed", 98)
            oEventOptions(4) = New ListItemNumeric("Panel Armed", 99)

            'Zone Unsealed
            oEventOptions(5) = New ListItemNumeric("Zone 1 Unsealed", 1)
            oEventOptions(6) = New ListItemNumeric("Zone 2 Unsealed", 2)
            oEventOptions(7) = New ListItemNumeric("Zone 3 Unsealed", 3)
            oEventOptions(8) = New ListItemNumeric("Zone 4 Unsealed", 4)
            oEventOptions(9) = New ListItemNumeric("Zone 5 Unsealed", 5)
            oEventOptions(10) = New ListItemNumeric("Zone 6 Unsealed", 6)
            oEventOptions(11) = New ListItemNumeric("Zone 7 Unsealed", 7)
            oEventOptions(12) = New ListItemNumeric("Zone 8 Unsealed", 8)

            'Zone Unsealed and Area Armed
            oEventOptions(13) = New ListItemNumeric("Zone 1 Unsealed & Area Armed", 41)
            oEventOptions(14) = New ListItemNumeric("Zone 2 Unsealed & Area Armed", 42)
            oEventOptions(15) = New ListItemNumeric("Zone 3 Unsealed & Area Armed", 43)
            oEventOptions(16) = New ListItemNumeric("Zone 4 Unsealed & Area Armed", 44)
            oEventOptions(17) = New ListItemNumeric("Zone 5 Unsealed & Area Armed", 45)
            oEventOptions(18) = New ListItemNumeric("Zone 6 Unsealed & Area Armed", 46)
            oEventOptions(19) = New ListItemNumeric("Zone 7 Unsealed & Area Armed", 47)
            oEventOptions(20) = New ListItemNumeric("Zone 8 Unsealed & Area Armed", 48)

            'Zone Unsealed and Panel Disarmed
            oEventOptions(21) = New ListItemNumeric("Zone 1 Unsealed & Panel Disarmed", 71)
            oEventOptions(22) = New ListItemNumeric("Zone 2 Unsealed & Panel Disarmed", 72)
            oEventOptions(23) = New ListItemNumeric("Zone 3 Unsealed & Panel Disarmed", 73)
            oEventOptions(24) = New ListItemNumeric("Zone 4 Unsealed & Panel Disarmed", 74)
            oEventOptions(25) = New ListItemNumeric("Zone 5 Unsealed & Panel Disarmed", 75)
            oEventOptions(26) = New ListItemNumeric("Zone 6 Unsealed & Panel Disarmed", 76)
            oEventOptions(27) = New ListItemNumeric("Zone 7 Unsealed & Panel Disarmed", 77)
            oEventOptions(28) = New ListItemNumeric("Zone 8 Unsealed & Panel Disarmed", 78)
        Else
            ReDim oEventOptions(52)
            oEventOptions(0) = New ListItemNumeric("None", 0)
            oEventOptions(1) = New ListItemNumeric("End of Exit Delay", 96)
            oEventOptions(2) = New ListItemNumeric("Alarm", 97)
            oEventOptions(3) = New ListItemNumeric("Panel Disarmed", 98)
            oEventOptions(4) = New ListItemNumeric("Panel Armed", 99)

            'Zone Unsealed
            oEventOptions(5) = New ListItemNumeric("Zone 1 Unsealed", 1)
            oEventOptions(6) = New ListItemNumeric("Zone 2 Unsealed", 2)
            oEventOptions(7) = New ListItemNumeric("Zone 3 Unsealed", 3)
            oEventOptions(8) = New ListItemNumeric("Zone 4 Unsealed", 4)
            oEventOptions(9) = New ListItemNumeric("Zone 5 Unsealed", 5)
            oEventOptions(10) = New ListItemNumeric("Zone 6 Unsealed", 6)
            oEventOptions(11) = New ListItemNumeric("Zone 7 Unsealed", 7)
            oEventOptions(12) = New ListItemNumeric("Zone 8 Unsealed", 8)
            oEventOptions(13) = New ListItemNumeric("Zone 9 Unsealed", 9)
            oEventOptions(14) = New ListItemNumeric("Zone 10 Unsealed", 10)
            oEventOptions(15) = New ListItemNumeric("Zone 11 Unsealed", 11)
            oEventOptions(16) = New ListItemNumeric("Zone 12 Unsealed", 12)
            oEventOptions(17) = New ListItemNumeric("Zone 13 Unsealed", 13)
            oEventOptions(18) = New ListItemNumeric("Zone 14 Unsealed", 14)
            oEventOptions(19) = New ListItemNumeric("Zone 15 Unsealed", 15)
            oEventOptions(20) = New ListItemNumeric("Zone 16 Unsealed", 16)

            'Zone Unsealed and Area Armed
            oEventOptions(21) = New ListItemNumeric("Zone 1 Unsealed & Area Armed", 41)
            oEventOptions(22) = New ListItemNumeric("Zone 2 Unsealed & Area Armed", 42)
            oEventOptions(23) = New ListItemNumeric("Zone 3 Unsealed & Area Armed", 43)
            oEventOptions(24) = New ListItemNumeric("Zone 4 Unsealed & Area Armed", 44)
            oEventOptions(25) = New ListItemNumeric("Zone 5 Unsealed & Area Armed", 45)
            oEventOptions(26) = New ListItemNumeric("Zone 6 Unsealed & Area Armed", 46)
            oEventOptions(27) = New ListItemNumeric("Zone 7 Unsealed & Area Armed", 47)
            oEventOptions(28) = New ListItemNumeric("Zone 8 Unsealed & Area Armed", 48)
            oEventOptions(29) = New ListItemNumeric("Zone 9 Unsealed & Area Armed", 49)
            oEventOptions(30) = New ListItemNumeric("Zone 10 Unsealed & Area Armed", 50)
            oEventOptions(31) = New ListItemNumeric("Zone 11 Unsealed & Area Armed", 51)
            oEventOptions(32) = New ListItemNumeric("Zone 12 Unsealed & Area Armed", 52)
            oEventOptions(33) = New ListItemNumeric("Zone 13 Unsealed & Area Armed", 53)
            oEventOptions(34) = New ListItemNumeric("Zone 14 Unsealed & Area Armed", 54)
            oEventOptions(35) = New ListItemNumeric("Zone 15 Unsealed & Area Armed", 55)
            oEventOptions(36) = New ListItemNumeric("Zone 16 Unsealed & Area Armed", 56)

            'Zone Unsealed and Panel Disarmed
            oEventOptions(37) = New ListItemNumeric("Zone 1 Unsealed & Panel Disarmed", 71)
            oEventOptions(38) = New ListItemNumeric("Zone 2 Unsealed & Panel Disarmed", 72)
            oEventOptions(39) = New ListItemNumeric("Zone 3 Unsealed & Panel Disarmed", 73)
            oEventOptions(40) = New ListItemNumeric("Zone 4 Unsealed & Panel Disarmed", 74)
            oEventOptions(41) = New ListItemNumeric("Zone 5 Unsealed & Panel Disarmed", 75)
            oEventOptions(42) = New ListItemNumeric("Zone 6 Unsealed & Panel Disarmed", 76)
            oEventOptions(43) = New ListItemNumeric("Zone 7 Unsealed & Panel Disarmed", 77)
            oEventOptions(44) = New ListItemNumeric("Zone 8 Unsealed & Panel Disarmed", 78)
            oEventOptions(45) = New ListItemNumeric("Zone 9 Unsealed & Panel Disarmed", 79)
            oEventOptions(46) = New ListItemNumeric("Zone 10 Unsealed & Panel Disarmed", 80)
            oEventOptions(47) = New ListItemNumeric("Zone 11 Unsealed & Panel Disarmed", 81)
            oEventOptions(48) = New ListItemNumeric("Zone 12 Unsealed & Panel Disarmed", 82)
            oEventOptions(49) = New ListItemNumeric("Zone 13 Unsealed & Panel Disarmed", 83)
            oEventOptions(50) = New ListItemNumeric("Zone 14 Unsealed & Panel Disarmed", 84)
            oEventOptions(51) = New ListItemNumeric("Zone 15 Unsealed & Panel Disarmed", 85)
            oEventOptions(52) = New ListItemNumeric("Zone 16 Unsealed & Panel Disarmed", 86)
        End If

        ' The same item objects go into every row's event combo, so all rows offer an identical
        ' list.
        For intLoop = 1 To 16
            cboEvent(intLoop).Items.AddRange(oEventOptions)
        Next intLoop

        'Populate the Function Options Combo Boxes

        'Application Identity Options
        oApplicationIdentity(0) = New ListItemNumeric("Lighting", 1)
        ' Application identities 1-3 become the single digit at position 2 of the code and decide
        ' which function list UpdateOutputControlDisplay loads for the row.
        oApplicationIdentity(1) = New ListItemNumeric("Trigger Control", 2)
        oApplicationIdentity(2) = New ListItemNumeric("Enable Control", 3)

        '1 Lighting Function Option
        oFunctionLighting(0) = New ListItemNumeric("OFF", 0)
        ' Lighting codes: 0 and 15 take no argument, 16-19 take an argument of 000-255 and 20-35
        ' take 000-100, as CBusOutputControl_Validating enforces.
        oFunctionLighting(1) = New ListItemNumeric("ON", 15)
        oFunctionLighting(2) = New ListItemNumeric("Pulse ON for Seconds", 16)
        oFunctionLighting(3) = New ListItemNumeric("Pulse OFF for Seconds", 17)
        oFunctionLighting(4) = New ListItemNumeric("Pulse ON for Minutes", 18)
        oFunctionLighting(5) = New ListItemNumeric("Pulse OFF for Minutes", 19)
        oFunctionLighting(6) = New ListItemNumeric("Ramp Instant", 20)
        oFunctionLighting(7) = New ListItemNumeric("4 Second Ramp", 21)
        oFunctionLighting(8) = New ListItemNumeric("8 Second Ramp", 22)
        oFunctionLighting(9) = New ListItemNumeric("12 Second Ramp", 23)
        oFunctionLighting(10) = New ListItemNumeric("30 Second Ramp", 24)
        oFunctionLighting(11) = New ListItemNumeric("30 Second Ramp", 25)
        oFunctionLighting(12) = New ListItemNumeric("40 Second Ramp", 26)
        oFunctionLighting(13) = New ListItemNumeric("1 Minute Ramp", 27)
        oFunctionLighting(14) = New ListItemNumeric("1.5 Minute Ramp", 28)
        oFunctionLighting(15) = New ListItemNumeric("2 Minute Ramp", 29)
        oFunctionLighting(16) = New ListItemNumeric("3 Minute Ramp", 30)
        oFunctionLighting(17) = New ListItemNumeric("5 Minute Ramp", 31)
        oFunctionLighting(18) = New ListItemNumeric("7 Minute Ramp", 32)
        oFunctionLighting(19) = New ListItemNumeric("10 Minute Ramp", 33)
        oFunctionLighting(20) = New ListItemNumeric("15 Minute Ramp", 34)
        oFunctionLighting(21) = New ListItemNumeric("17 Minute Ramp", 35)

        '2 Trigger Control Function Options
        oFunctionTriggerControl(0) = New ListItemNumeric("Trigger Min", 0)
        ' Trigger Control codes 0 and 15 carry no argument and 20 needs 000-255; Enable Control
        ' offers only 20, which is why the application handler forces 20 for it.
        oFunctionTriggerControl(1) = New ListItemNumeric("Trigger Max", 15)
        oFunctionTriggerControl(2) = New ListItemNumeric("Trigger Action", 20)

        '3Enable Control Function Options
        oFunctionEnableControl(0) = New ListItemNumeric("Set Network Variable", 20)

    End Sub

    ''' <summary>
    ''' Only the first matching row is read; if the customer has no row, the controls keep whatever
    ''' they held.
    ''' </summary>
    Public Sub RefreshFormData()
        'Called from form load and when screen initialised
        'Populates controls with data from the database

        'Exit if form not yet loaded
        If blnFormLoaded = False Then Exit Sub


        Dim strConnect As String                         'Database connect data
        Dim oCmd As OleDbCommand = Nothing
        Dim oDR As OleDbDataReader = Nothing

        strConnect = clsDatabase.ConnectStringBuild()

        Try
            oCmd = New OleDbCommand
            oCmd.Connection = New OleDbConnection(strConnect)
            With oCmd
                .Connection.Open()
                ' The reader returns every column; they are then read back by name, so column
                ' names must match the strings used below.
                .CommandText = "SELECT * from tblR8_R16CBus " _
                                    & "WHERE CustomerID = " & Globals.cCustomer.CustomerID.ToString
                oDR = .ExecuteReader
            End With

            If oDR.Read Then
                For intLoop As Integer = 1 To NumberOfOptions
                    Dim strOutputControl As String = oDR("CBusOutputControl" & intLoop.ToString).ToString
                    ' A stored code of 1 to 7 characters cannot be a valid packed code, so it is
                    ' shown as empty (no event); empty codes and codes of 8 or more characters are
                    ' kept as stored.
                    If strOutputControl.Length > 0 AndAlso strOutputControl.Length < 8 Then
                        strOutputControl = ""
                    End If
                    txtValue(intLoop).Text = strOutputControl
                    ' Each row's combos and boxes are rebuilt from the loaded code.
                    UpdateOutputControlDisplay(intLoop)
                Next intLoop

                txtCBusARMApplicationAddress.Text = oDR("CBusARMApplicationAddress").ToString
                txtCBusARMArea1GroupAddress.Text = oDR("CBusARMArea1GroupAddress").ToString
                chkCBusEnable.Checked = CBool(oDR("CBusEnable"))
            End If

        Catch oExcept As OleDbException
            MsgBox(oExcept.Message, MsgBoxStyle.Critical, "SQL Error")
        Catch oExcept As Exception
            MsgBox(oExcept.Message, MsgBoxStyle.Critical, "General Error")
        Finally
            ' The reader is closed before its connection, and both are closed whether or not the
            ' read threw.
            If oDR IsNot Nothing Then oDR.Close()
            If oCmd IsNot Nothing AndAlso oCmd.Connection IsNot Nothing Then oCmd.Connection.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Builds one UPDATE for the customer's row: sixteen output codes and the two ARM addresses go
    ''' in as ? parameters, and the enable flag is written as literal Boolean text.
    ''' </summary>
    Private Sub UpdateDatabase()
        Dim strSQL As String
        Dim strConnect As String                         'Database connect data

        strConnect = clsDatabase.ConnectStringBuild

        'Update the database
        strSQL = "UPDATE tblR8_R16CBus SET "
        ' OleDb binds ? markers by position, not by name, so the AddWithValue calls below must add
        ' parameters in exactly this column order; the names passed there play no part in
        ' matching.
        For intLoop As Integer = 1 To NumberOfOptions
            strSQL &= "CBusOutputControl" & intLoop.ToString & " = ?, "
        Next intLoop
        strSQL &= "CBusARMApplicationAddress = ?, "
        strSQL &= "CBusARMArea1GroupAddress = ?, "
        strSQL &= "CBusEnable = " & chkCBusEnable.Checked.ToString
        strSQL &= " WHERE CustomerID = " & Globals.cCustomer.CustomerID.ToString

        Dim oCmd As OleDbCommand = Nothing
        Try
            oCmd = New OleDbCommand
            oCmd.Connection = New OleDbConnection(strConnect)
            With oCmd
                .Connection.Open()
                .CommandText = strSQL
                For intLoop As Integer = 1 To NumberOfOptions
                    ' Each code is saved as the text box holds it, so an empty row stores an empty
                    ' string, which RefreshFormData later reads back as no event.
                    .Parameters.AddWithValue("CBusOutputControl" & intLoop.ToString, txtValue(intLoop).Text)
                Next intLoop
                .Parameters.AddWithValue("CBusARMApplicationAddress", txtCBusARMApplicationAddress.Text)
                .Parameters.AddWithValue("CBusARMArea1GroupAddress", txtCBusARMArea1GroupAddress.Text)
                ' Anything other than one affected row, such as no row existing yet for this
                ' customer, is reported as a failed update.
                If .ExecuteNonQuery <> 1 Then
                    MsgBox("Update Failed.", MsgBoxStyle.Critical, "Update")
                End If
            End With
        Catch oExcept As OleDbException
            MsgBox(oExcept.Message, MsgBoxStyle.Critical, "SQL Error")
        Catch oExcept As Exception
            MsgBox(oExcept.Message, MsgBoxStyle.Critical, "General Error")
        Finally
            ' The connection is closed on every path, including after an error message.
            If oCmd IsNot Nothing AndAlso oCmd.Connection IsNot Nothing Then oCmd.Connection.Close()
        End Try

    End Sub

    Private Sub CheckChanges()
        'Update control to show changes

        Dim intLoop As Integer
        Dim blnOptionsChanged() As Boolean              'Array holding current options

        ' A set flag only turns the matching control red; nothing here sets a control back to its
        ' normal colour.
        blnOptionsChanged = CheckData.OptionsChanged

        'Update Option Changes
        If blnOptionsChanged(25) = True Then chkCBusEnable.ForeColor = Color.Red
        ' The flags are clsR8_R16.ProductOption's, as the C-Bus decoder sets them: output n maps
        ' to flag 25 + n, so outputs 1 to 16 use flags 26 to 41. Flag 25 is the enable option,
        ' and 42 and 43 are the two ARM addresses.
        For intLoop = 1 To NumberOfOptions
            If blnOptionsChanged(25 + intLoop) Then lblOption(intLoop).ForeColor = Color.Red
        Next intLoop
        If blnOptionsChanged(41 + 1) Then lblCBusARMApplicationAddress.ForeColor = Color.Red
        If blnOptionsChanged(41 + 2) Then lblCBusARMArea1GroupAddress.ForeColor = Color.Red

    End Sub

#End Region

#Region "Control General Data Validation Events"

    Private Sub EnterTextBoxToBeValidated(ByVal sender As Object, ByVal e As EventArgs)
        ' Runs on Enter for every row text box and overwrites the shared strOriginalText each
        ' time.
        strOriginalText = CType(sender, TextBox).Text
    End Sub

    Private Sub NumericTextBox_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        ' Like "#" matches one digit; keys below Chr(32), such as Backspace, are let through so
        ' editing still works.
        If Not CStr(e.KeyChar) Like "#" AndAlso e.KeyChar >= Chr(32) Then e.Handled = True
        'Permit only numeric and backspace buttons
    End Sub

    ''' <summary>
    ''' Marks the page dirty after the listed controls and every row combo validate; it records only
    ''' that something may have changed, not what changed.
    ''' </summary>
    Private Sub Control_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles chkCBusEnable.Validated, txtCBusARMApplicationAddress.Validated, txtCBusARMArea1GroupAddress.Validated, lblCBusARMArea1GroupAddress.Validated
        blnDataChanged = True
    End Sub

    ''' <summary>
    ''' Runs only when Validating did not cancel; CBusOutputControl_Validating restores rejected
    ''' text instead of cancelling, so this still runs after a rejection and redraws the row from
    ''' the restored text.
    ''' </summary>
    Private Sub CBusOutputControl_Validated(ByVal sender As Object, ByVal e As EventArgs)
        Dim txtTag As TextBox

        blnDataChanged = True
        txtTag = CType(sender, TextBox)
        UpdateOutputControlDisplay(CInt(txtTag.Tag))

    End Sub

    ''' <summary>
    ''' Checks a typed packed code: empty is accepted, "0" is turned into empty, and any other text
    ''' must be numeric with 8 or 11 digits. Example: 97120100050 gives event 97, application 1,
    ''' function 20, identity 100 and argument 050, all in range, so it passes; 01115254123 fails
    ''' because function 15 takes no argument. On failure it never sets e.Cancel, but puts back the
    ''' text from entry.
    ''' </summary>
    Private Sub CBusOutputControl_Validating(ByVal sender As Object, ByVal e As CancelEventArgs)

        ' Stays the message only if no branch below assigns one; every rejecting branch does.
        Dim strErrorMessage As String = "Unknown Error"

        ' Variables used in the validation
        Dim blnValid As Boolean
        Dim tbSelected As TextBox
        Dim intCBusEvent, intCBusApplicationIdentity, intCBusFunctionality, intCBusIdentity, intCBusArgument As Integer

        Dim intMaxEventCode As Integer

        ' The top zone depends on the model, as in FillComboBoxes: R8CBus allows 1-8, 41-48 and
        ' 71-78, other models 1-16, 41-56 and 71-86.
        If Globals.cCustomer.ProductModel = LorroTix.ProductModels.R8CBus Then
            intMaxEventCode = 8
        Else
            intMaxEventCode = 16
        End If

        ' Setup any required variables
        tbSelected = CType(sender, TextBox)
        blnValid = False
        If tbSelected.Text.Length = 0 Then                   ' Allow no entry
            blnValid = True
        ElseIf tbSelected.Text = "0" Then
            tbSelected.Text = ""
            blnValid = True
        ElseIf IsNumeric(tbSelected.Text) Then

            ' The slices are 0-1 event, 2 application, 3-4 function, 5-7 identity and 8-10
            ' argument when present; an 8-digit code leaves intCBusArgument at 0.
            If tbSelected.Text.Length = 8 OrElse tbSelected.Text.Length = 11 Then
                intCBusEvent = CInt(tbSelected.Text.Substring(0, 2))
                intCBusApplicationIdentity = CInt(tbSelected.Text.Substring(2, 1))
                intCBusFunctionality = CInt(tbSelected.Text.Substring(3, 2))
                intCBusIdentity = CInt(tbSelected.Text.Substring(5, 3))

                If tbSelected.Text.Length = 11 Then
                    intCBusArgument = CInt(tbSelected.Text.Substring(8, 3))
                End If

                Select Case intCBusEvent
                    ' An event of 00 inside a full-length code matches no range and is rejected;
                    ' only empty text or "0" means no event.
                    Case 1 To intMaxEventCode, 41 To intMaxEventCode + 40, 71 To intMaxEventCode + 70, 96 To 99
                        ' Identity 255 is outside the accepted 0-254, the same range
                        ' txtIdentity_Validating uses.
                        If intCBusIdentity >= 0 AndAlso intCBusIdentity <= 254 Then
                            Select Case intCBusApplicationIdentity
                                '1 Lighting Application
                                Case 1
                                    Select Case intCBusFunctionality
                                        Case 0, 15
                                            ' For functions without an argument, only the 8-digit
                                            ' form is valid, so an 11-digit code is rejected
                                            ' rather than trimmed.
                                            If tbSelected.Text.Length = 8 Then
                                                blnValid = True
                                            Else
                                                strErrorMessage = "Argument not used with Lighting OFF/ON."
                                            End If
                                        Case 16 To 19
                                            If tbSelected.Text.Length = 11 Then
                                                If intCBusArgument >= 0 AndAlso intCBusArgument <= 255 Then
                                                    blnValid = True
                                                Else
                                                    strErrorMessage = "Argument must be between 000 and 255 for Lighting Pulse OFF/ON."
                                                End If
                                            Else
                                                strErrorMessage = "Argument must be included with Lighting Pulse OFF/ON."
                                            End If
                                        ' Ramp functions cap the argument at 100 instead of 255.
                                        Case 20 To 35
                                            If tbSelected.Text.Length = 11 Then
                                                If intCBusArgument >= 0 AndAlso intCBusArgument <= 100 Then
                                                    blnValid = True
                                                Else
                                                    strErrorMessage = "Argument must be between 000 and 100 for Lighting Ramp."
                                                End If
                                            Else
                                                strErrorMessage = "Argument must be included with Lighting Ramp."
                                            End If
                                        Case Else
                                            strErrorMessage = "Function must be 00, or 15 to 35 for Lighting."
                                    End Select
                                    '2 Trigger Control Application
                                Case 2
                                    Select Case intCBusFunctionality
                                        Case 0, 15
                                            If tbSelected.Text.Length = 8 Then
                                                blnValid = True
                                            Else
                                                strErrorMessage = "Argument not used with Trigger Control Min/Max."
                                            End If
                                        Case 20
                                            If tbSelected.Text.Length = 11 Then
                                                If intCBusArgument >= 0 AndAlso intCBusArgument <= 255 Then
                                                    blnValid = True
                                                Else
                                                    strErrorMessage = "Argument must be between 000 and 255 for Trigger Action."
                                                End If
                                            Else
                                                strErrorMessage = "Argument must be included with Trigger Action."
                                            End If
                                        Case Else
                                            strErrorMessage = "Function must be 00, 15 or 20 for Trigger Control."
                                    End Select
                                    '3 Enable Control Application
                                Case 3
                                    ' Enable Control accepts function 20 only, and it must carry
                                    ' an argument.
                                    If intCBusFunctionality = 20 Then
                                        If tbSelected.Text.Length = 11 Then
                                            If intCBusArgument >= 0 AndAlso intCBusArgument <= 255 Then
                                                blnValid = True
                                            Else
                                                strErrorMessage = "Argument must be between 0 and 255 for Set Network Variable."
                                            End If
                                        Else
                                            strErrorMessage = "Argument must be included with Trigger Action."
                                        End If
                                    Else
                                        strErrorMessage = "Function must be 20 with Enable Control."
                                    End If
                                Case Else
                                    strErrorMessage = "Application Identity must be between 1 and 3."
                            End Select
                        Else
                            strErrorMessage = "Identity must be between 0 and 254."
                        End If
                    Case Else
                        strErrorMessage = "Event number must range from 1-" & intMaxEventCode.ToString & ", 41-" _
                         & (intMaxEventCode + 40).ToString & ", 71-" & (intMaxEventCode + 70).ToString _
                         & " or 96-99."
                End Select
            Else
                strErrorMessage = "Output Control Value must be 8 or 11 digits."
            End If
        End If

        ' Show output if required
        If blnValid = False Then
            MessageBox.Show(strErrorMessage, "Invalid Output Control", MessageBoxButtons.OK, MessageBoxIcon.Information)

            With tbSelected
                ' Undo history is cleared so the rejected text cannot be brought back with undo.
                If .CanUndo Then .ClearUndo()
                .Text = strOriginalText
                .SelectAll()
            End With
        End If

    End Sub

    ''' <summary>
    ''' Picking None empties the code, and picking an event on an empty row starts a default code:
    ''' event 5 gives 05100000 (Lighting, function 00, identity 000). Otherwise only the first two
    ''' digits change and the rest is kept.
    ''' </summary>
    Private Sub CBusEvent_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs)
        Dim cboTag As ComboBox
        Dim intOutputControlNumber, intEventCode As Integer

        cboTag = CType(sender, ComboBox)
        intOutputControlNumber = CInt(cboTag.Tag)

        'Update Output Control text
        intEventCode = CType(cboEvent(intOutputControlNumber).SelectedItem, ListItemNumeric).Value
        If intEventCode = 0 Then                                                        'None
            txtValue(intOutputControlNumber).Text = ""
        Else
            ' A length under 8 means the row had no code, since loaded and validated codes are
            ' either empty or at least 8 digits.
            If txtValue(intOutputControlNumber).Text.Length < 8 Then                    'Enabling a disabled Output Control
                txtValue(intOutputControlNumber).Text = intEventCode.ToString("D2") & "100000"
            Else
                txtValue(intOutputControlNumber).Text = intEventCode.ToString("D2") _
                        & txtValue(intOutputControlNumber).Text.Substring(2)
            End If
        End If

        ' Redrawing enables or disables the other row controls to match the new event, including
        ' after a switch to None.
        UpdateOutputControlDisplay(intOutputControlNumber)

    End Sub

    ''' <summary>
    ''' Keeps the current function if it suits the new application and otherwise falls back to 0, or
    ''' to 20 for Enable Control. Functions 0 and 15 drop any argument and leave 8 digits, while
    ''' other functions end at 11 digits with an argument, reused if CheckCBusArgument accepts it or
    ''' else reset to 000. Example: 05124100080 switched to Trigger Control: function 24 is not 0,
    ''' 15 or 20, so it becomes 0 and the code becomes 05200100.
    ''' </summary>
    Private Sub CBusApplicationIdentity_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs)

        Dim cboTag As ComboBox
        Dim intOutputControlNumber, intApplicationIdentity, intFunctionality As Integer

        cboTag = CType(sender, ComboBox)
        intOutputControlNumber = CInt(cboTag.Tag)

        'Update Output Control text
        intApplicationIdentity = CType(cboApplicationIdentity(intOutputControlNumber).SelectedItem, ListItemNumeric).Value
        ' Reading positions 3-4 needs the row to have a code already; this combo is enabled only
        ' when the event is not None.
        intFunctionality = CInt(txtValue(intOutputControlNumber).Text.Substring(3, 2))

        Select Case intApplicationIdentity
            Case 1            'Lighting
                If intFunctionality <> 0 AndAlso (intFunctionality < 15 OrElse intFunctionality > 35) Then
                    intFunctionality = 0
                End If
            Case 2            'Trigger
                If intFunctionality <> 0 AndAlso intFunctionality <> 15 AndAlso intFunctionality <> 20 Then
                    intFunctionality = 0
                End If
            Case 3            'Enable Control
                If intFunctionality <> 20 Then intFunctionality = 20
        End Select

        Dim intLocalArgument As Integer
        If intFunctionality = 0 OrElse intFunctionality = 15 Then
            txtValue(intOutputControlNumber).Text = txtValue(intOutputControlNumber).Text.Substring(0, 2) _
                        & intApplicationIdentity.ToString & intFunctionality.ToString("d2") _
                        & txtValue(intOutputControlNumber).Text.Substring(5, 3)
        Else
            'Locate the intLocalArgument per ControlText first so it can be used for validating that the argument can be used for a valid intFunctionality
            'There is a slight chance that the argument will be invalid for the intFunctionality
            If txtValue(intOutputControlNumber).Text.Length = 11 Then
                ' An 8-digit code has no argument, so intLocalArgument stays 0 and is written as
                ' 000.
                intLocalArgument = CInt(txtValue(intOutputControlNumber).Text.Substring(8))
            End If

            If CheckCBusArgument(intApplicationIdentity, intFunctionality, intLocalArgument) = False Then
                intLocalArgument = 0
            End If
            txtValue(intOutputControlNumber).Text = txtValue(intOutputControlNumber).Text.Substring(0, 2) _
                        & intApplicationIdentity.ToString & intFunctionality.ToString("d2") _
                        & txtValue(intOutputControlNumber).Text.Substring(5, 3) & intLocalArgument.ToString("D3")
        End If

        UpdateOutputControlDisplay(intOutputControlNumber)

    End Sub

    ''' <summary>
    ''' Replaces the two function digits and keeps event, application and identity; as in the
    ''' application handler, 0 and 15 cut the code to 8 digits and other functions append a checked
    ''' 3-digit argument. Example: 05124100080 with function 20 chosen keeps argument 080, since (1,
    ''' 20, 80) passes CheckCBusArgument, giving 05120100080.
    ''' </summary>
    Private Sub CBusFunction_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs)
        Dim cboTag As ComboBox
        Dim intOutputControlNumber, intApplicationIdentity As Integer
        Dim intLocalFunctionality, intLocalArgument As Integer

        cboTag = CType(sender, ComboBox)
        intOutputControlNumber = CInt(cboTag.Tag)

        'Update Output Control text
        intApplicationIdentity = CInt(txtValue(intOutputControlNumber).Text.Substring(2, 1))
        intLocalFunctionality = CType(cboFunctionality(intOutputControlNumber).SelectedItem, ListItemNumeric).Value

        If txtValue(intOutputControlNumber).Text.Length = 11 Then
            intLocalArgument = CInt(txtValue(intOutputControlNumber).Text.Substring(8))
        End If

        If intLocalFunctionality = 0 OrElse intLocalFunctionality = 15 Then
            txtValue(intOutputControlNumber).Text = txtValue(intOutputControlNumber).Text.Substring(0, 3) _
                        & intLocalFunctionality.ToString("d2") & txtValue(intOutputControlNumber).Text.Substring(5, 3)
        Else

            'Locate the intLocalArgument per ControlText first so it can be used for validating that the argument can be used for a valid intFunctionality
            'There is a slight chance that the argument will be invalid for the intFunctionality
            If txtValue(intOutputControlNumber).Text.Length = 11 Then
                intLocalArgument = CInt(txtValue(intOutputControlNumber).Text.Substring(8))
            End If

            If CheckCBusArgument(intApplicationIdentity, intLocalFunctionality, intLocalArgument) = False Then
                intLocalArgument = 0
            End If

            txtValue(intOutputControlNumber).Text = txtValue(intOutputControlNumber).Text.Substring(0, 3) _
                        & intLocalFunctionality.ToString("d2") & txtValue(intOutputControlNumber).Text.Substring(5, 3) & intLocalArgument.ToString("D3")
        End If

        UpdateOutputControlDisplay(intOutputControlNumber)

    End Sub

    ''' <summary>
    ''' Accepts an argument for an application and function pair: negative values fail, Lighting
    ''' functions above 20 allow 0-100, and every other pair allows 0-255. Example: (1, 24, 150)
    ''' fails and the caller resets the argument to 000, while (2, 20, 150) passes. Lighting
    ''' function 20 is not above 20, so it gets the 255 limit here.
    ''' </summary>
    Private Function CheckCBusArgument(ByVal CBusApplicationIdentity As Integer, ByVal CBusFunction As Integer, ByVal CBusArgument As Integer) As Boolean

        If CBusArgument < 0 Then
            Return False
        End If

        'only check for valid lighting argument because they are the only ones between 1 & 99 and must be tested for argument of zero. All others are valid on the won zero argument.
        If CBusApplicationIdentity = 1 AndAlso CBusFunction > 20 Then
            If CBusArgument <= 100 Then
                Return True
            Else
                Return False
            End If
        End If

        If CBusArgument > 255 Then
            Return False
        End If

        Return True
    End Function

    Private Sub txtIdentity_Validating(ByVal sender As Object, ByVal e As CancelEventArgs)

        ' Range 0-254 matches the identity check in CBusOutputControl_Validating; the text
        ' captured on entry and a width of 3 go to CheckData.ValidateNumber, and a false result
        ' cancels, keeping focus in the box.
        If Not CheckData.ValidateNumber(CType(sender, TextBox), 0, 254, "C-Bus Identity value must be between 000 and 254.", strOriginalText, 3) Then
            e.Cancel = True
        End If

    End Sub

    Private Sub txtIdentity_Validated(ByVal sender As Object, ByVal e As EventArgs)
        Dim intOutputControlNumber As Integer

        blnDataChanged = True
        intOutputControlNumber = CType(CType(sender, TextBox).Tag, Integer)
        ' Splices the identity text into positions 5-7 and keeps the event, application and
        ' function before it and any argument after it.
        txtValue(intOutputControlNumber).Text = txtValue(intOutputControlNumber).Text.Substring(0, 5) _
                        & txtIdentity(intOutputControlNumber).Text & txtValue(intOutputControlNumber).Text.Substring(8)

    End Sub

    Private Sub txtArgument_Validating(ByVal sender As Object, ByVal e As CancelEventArgs)
        Dim intFunctionality, intApplicationIdentity, intOutputControlNumber As Integer

        intOutputControlNumber = CType(CType(sender, TextBox).Tag, Integer)

        intApplicationIdentity = CInt(txtValue(intOutputControlNumber).Text.Substring(2, 1))
        intFunctionality = CInt(txtValue(intOutputControlNumber).Text.Substring(3, 2))
        Dim intMaxArgument As Integer = 255
        ' The limit follows the stored code: Lighting with function 20 or above allows up to 100,
        ' and any other pair up to 255.
        If intApplicationIdentity = 1 AndAlso intFunctionality >= 20 Then intMaxArgument = 100

        If Not CheckData.ValidateNumber(CType(sender, TextBox), 0, intMaxArgument, _
                                        "C-Bus Argument value for this function must be between 000 and " _
                                                & intMaxArgument.ToString & ".", _
                                          strOriginalText, 3) _
        Then
            e.Cancel = True
        End If


    End Sub

    Private Sub txtArgument_Validated(ByVal sender As Object, ByVal e As EventArgs)
        Dim intOutputControlNumber As Integer

        blnDataChanged = True
        intOutputControlNumber = CType(CType(sender, TextBox).Tag, Integer)
        ' Replaces everything from position 8 with the argument box text, so the argument is
        ' always the tail of the code.
        txtValue(intOutputControlNumber).Text = txtValue(intOutputControlNumber).Text.Substring(0, 8) _
                        & txtArgument(intOutputControlNumber).Text

    End Sub

    ''' <summary>
    ''' Rebuilds one row's controls from its packed code. An empty code counts as event 0, which
    ''' disables and empties the application, function and identity controls. Otherwise the
    ''' application list is reloaded and selected, and the function list is swapped for the one
    ''' belonging to the stored application before the stored function is selected. The argument box
    ''' is enabled only for an 11-digit code.
    ''' </summary>
    Private Sub UpdateOutputControlDisplay(ByVal OutputControlNumber As Integer)
        Dim intEventCode, intApplicationIdentity, intFunctionality As Integer

        If txtValue(OutputControlNumber).Text.Length = 0 Then                                     'Empty Output Control
            intEventCode = 0
        Else
            intEventCode = CInt(txtValue(OutputControlNumber).Text.Substring(0, 2))
            intApplicationIdentity = CInt(txtValue(OutputControlNumber).Text.Substring(2, 1))
            intFunctionality = CInt(txtValue(OutputControlNumber).Text.Substring(3, 2))
        End If
        FindComboItem(cboEvent(OutputControlNumber), intEventCode)
        ' Both lists are cleared every time so a row never keeps a function list from an earlier
        ' application.
        cboApplicationIdentity(OutputControlNumber).Items.Clear()
        cboFunctionality(OutputControlNumber).Items.Clear()

        If intEventCode = 0 Then
            cboApplicationIdentity(OutputControlNumber).Enabled = False
            cboFunctionality(OutputControlNumber).Enabled = False
            txtIdentity(OutputControlNumber).Enabled = False
            txtIdentity(OutputControlNumber).Text = ""
        Else
            cboApplicationIdentity(OutputControlNumber).Enabled = True
            cboFunctionality(OutputControlNumber).Enabled = True
            txtIdentity(OutputControlNumber).Enabled = True
            ' The identity box is refilled from the code on every redraw, so it always matches
            ' characters 5-7.
            txtIdentity(OutputControlNumber).Text = txtValue(OutputControlNumber).Text.Substring(5, 3)
            cboApplicationIdentity(OutputControlNumber).Items.AddRange(oApplicationIdentity)
            FindComboItem(cboApplicationIdentity(OutputControlNumber), intApplicationIdentity)

            'Update the Functionality Combo Box to reflect the Device selected
            Select Case intApplicationIdentity
                Case 1                     'Lighting
                    cboFunctionality(OutputControlNumber).Items.AddRange(oFunctionLighting)
                Case 2                     'Trigger Control
                    cboFunctionality(OutputControlNumber).Items.AddRange(oFunctionTriggerControl)
                Case 3                     'Enable Control
                    cboFunctionality(OutputControlNumber).Items.AddRange(oFunctionEnableControl)
            End Select

            FindComboItem(cboFunctionality(OutputControlNumber), intFunctionality)
        End If

        'Update the Argument if it exists in the Output Control number

        If txtValue(OutputControlNumber).Text.Length < 11 Then
            txtArgument(OutputControlNumber).Text = ""
            txtArgument(OutputControlNumber).Enabled = False
        Else
            ' An 11-digit code exposes its last three digits for editing; shorter codes blank and
            ' lock the argument box.
            txtArgument(OutputControlNumber).Enabled = True
            txtArgument(OutputControlNumber).Text = txtValue(OutputControlNumber).Text.Substring(8, 3)
        End If

    End Sub

    ''' <summary>
    ''' Moving focus twice, first to row 1's code box and then to the enable box, makes whichever
    ''' control last had focus lose it and fire its Validating and Validated handlers, so
    ''' SaveFormData sees a final edit. Nothing happens when no control is active.
    ''' </summary>
    Private Sub EnsureValidate()
        'Ensure last control to receive focus has its validation event fired
        'Give focus to last control in tab order, and ensure last active control has focus
        If Not Me.ActiveControl Is Nothing Then
            txtValue(1).Focus()
            chkCBusEnable.Focus()

        End If

    End Sub

#End Region

End Class
