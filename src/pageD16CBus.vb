Option Strict On

#Region "Imports"
Imports System.ComponentModel
Imports System.Data.OleDb
#End Region

Public Class pageD16CBus

#Region "Class Variables"
    Private blnDataChanged As Boolean
    Private blnFormLoaded As Boolean
    Private strOriginalText As String

    ' labels for each event in the grid [17] ignore zero element
    Friend lblOption() As System.Windows.Forms.Label

    ' define the dropdown combo boxes for the event
    Friend cboEvent() As System.Windows.Forms.ComboBox

    ' define the dropdown combo boxes for the Application Address
    Friend cboApplicationIdentity() As System.Windows.Forms.ComboBox

    ' define the dropdown combo boxes for the functionality
    Friend cboFunctionality() As System.Windows.Forms.ComboBox

    ' text boxes for mini message identity, argument and code [17] ignore zero element
    Friend txtIdentity() As System.Windows.Forms.TextBox
    Friend txtArgument() As System.Windows.Forms.TextBox
    Friend txtValue() As System.Windows.Forms.TextBox

    ' arrays to store the List Data items
    Private oApplicationIdentity(2) As Object
    Private oFunctionLighting(21) As Object
    Private oFunctionTriggerControl(2) As Object
    Private oFunctionEnableControl(0) As Object

    Private Const NumberOfOptions As Integer = 16
#End Region

#Region "Form Methods"
    Public Sub New()
        InitializeComponent()
        CreatePageControls()
    End Sub

    Private Sub CreatePageControls()
        ' create the 16 rows of event controls, element zero is not used
        Dim x As Integer
        Dim intTop As Integer

        ReDim lblOption(16)
        ReDim cboEvent(16)
        ReDim cboApplicationIdentity(16)
        ReDim cboFunctionality(16)
        ReDim txtIdentity(16)
        ReDim txtArgument(16)
        ReDim txtValue(16)

        Me.SuspendLayout()
        For x = 1 To 16
            intTop = (x - 1) * 22 + 36

            ' the option label
            lblOption(x) = New System.Windows.Forms.Label()
            lblOption(x).BackColor = System.Drawing.SystemColors.Control
            lblOption(x).Location = New System.Drawing.Point(16, intTop)
            lblOption(x).Name = "lblOption" & x.ToString
            lblOption(x).Size = New System.Drawing.Size(40, 20)
            lblOption(x).TabIndex = 0
            lblOption(x).Text = "P" & (x + 150).ToString & "E"
            lblOption(x).TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.Controls.Add(lblOption(x))

            ' the event combo box
            cboComboBox = New System.Windows.Forms.ComboBox()
            cboComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            cboComboBox.Location = New System.Drawing.Point(66, intTop)
            cboComboBox.MaxDropDownItems = 16
            cboComboBox.Name = "cboApplicationIdentity" & x.ToString
            cboComboBox.Size = New System.Drawing.Size(200, 21)
            cboComboBox.Tag = x
            cboComboBox.TabIndex = 0
            cboEvent(x) = cboComboBox
            Me.Controls.Add(cboComboBox)
            AddHandler cboEvent(x).Validated, AddressOf Control_Validated
            AddHandler cboEvent(x).SelectionChangeCommitted, AddressOf CBusEvent_SelectionChangeCommitted

            ' the application identity combo box
            cboComboBox = New System.Windows.Forms.ComboBox()
            cboComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            cboComboBox.Location = New System.Drawing.Point(276, intTop)
            cboComboBox.MaxDropDownItems = 10
            cboComboBox.Name = "cboApplicationIdentity" & x.ToString
            cboComboBox.Size = New System.Drawing.Size(100, 21)
            cboComboBox.Tag = x
            cboComboBox.TabIndex = 0
            cboApplicationIdentity(x) = cboComboBox
            Me.Controls.Add(cboComboBox)
            AddHandler cboApplicationIdentity(x).Validated, AddressOf Control_Validated
            AddHandler cboApplicationIdentity(x).SelectionChangeCommitted, AddressOf CBusApplicationIdentity_SelectionChangeCommitted

            ' the functionality combo box
            cboComboBox = New System.Windows.Forms.ComboBox()
            cboComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            cboComboBox.Location = New System.Drawing.Point(386, intTop)
            cboComboBox.MaxDropDownItems = 10
            cboComboBox.Name = "cboApplicationIdentity" & x.ToString
            cboComboBox.Size = New System.Drawing.Size(140, 21)
            cboComboBox.Tag = x
            cboComboBox.TabIndex = 0
            cboFunctionality(x) = cboComboBox
            Me.Controls.Add(cboComboBox)
            AddHandler cboFunctionality(x).Validated, AddressOf Control_Validated
            AddHandler cboFunctionality(x).SelectionChangeCommitted, AddressOf CBusFunction_SelectionChangeCommitted

            ' the identity text box
            txtTextBox = New System.Windows.Forms.TextBox()
            txtTextBox.Location = New System.Drawing.Point(536, intTop)
            txtTextBox.Name = "txtIdentity" & x.ToString
            txtTextBox.Size = New System.Drawing.Size(55, 20)
            txtTextBox.MaxLength = 3
            txtTextBox.TabIndex = 0
            txtTextBox.Tag = x
            txtTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
            txtTextBox.Text = ""
            txtIdentity(x) = txtTextBox
            Me.Controls.Add(txtTextBox)
            AddHandler txtTextBox.Enter, AddressOf EnterTextBoxToBeValidated
            AddHandler txtTextBox.Validating, AddressOf txtIdentity_Validating
            AddHandler txtTextBox.Validated, AddressOf txtIdentity_Validated

            ' the argument text box
            txtTextBox = New System.Windows.Forms.TextBox()
            txtTextBox.Location = New System.Drawing.Point(601, intTop)
            txtTextBox.Name = "txtArgument" & x.ToString
            txtTextBox.Size = New System.Drawing.Size(55, 20)
            txtTextBox.MaxLength = 3
            txtTextBox.TabIndex = 0
            txtTextBox.Tag = x
            txtTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
            txtTextBox.Text = ""
            txtArgument(x) = txtTextBox
            Me.Controls.Add(txtTextBox)
            AddHandler txtTextBox.Enter, AddressOf EnterTextBoxToBeValidated
            AddHandler txtTextBox.Validating, AddressOf txtArgument_Validating
            AddHandler txtTextBox.Validated, AddressOf txtArgument_Validated

            ' the value text box
            txtTextBox = New System.Windows.Forms.TextBox()
            txtTextBox.Location = New System.Drawing.Point(676, intTop)
            txtTextBox.Name = "txtValue" & x.ToString
            txtTextBox.Size = New System.Drawing.Size(75, 20)
            txtTextBox.MaxLength = 11
            txtTextBox.TabIndex = 0
            txtTextBox.Tag = x
            txtTextBox.Text = ""
            txtValue(x) = txtTextBox
            Me.Controls.Add(txtTextBox)
            AddHandler txtTextBox.Enter, AddressOf EnterTextBoxToBeValidated
            AddHandler txtTextBox.KeyPress, AddressOf NumericTextBox_KeyPress
            AddHandler txtTextBox.Validating, AddressOf CBusOutputControl_Validating
            AddHandler txtTextBox.Validated, AddressOf CBusOutputControl_Validated
        Next x
        Me.ResumeLayout()
    End Sub

    Private Sub pageD16CBus_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        blnFormLoaded = True
        If cCustomer.Version < 14 Then
            lblCBusMONITOR_ARMGroupAddress.Visible() = False
            txtCBusMONITOR_ARMGroupAddress.Visible() = False
        End If
        FillComboBoxes()
        RefreshFormData()
        CheckChanges()
    End Sub
#End Region

#Region "Page Control Public Methods"
    Public Sub SaveFormData()
        EnsureValidate()
        ' Only save if the data has actually been validated and changed 
        If blnDataChanged Then
            ' Now clear the changed flag 
            blnDataChanged = False
            UpdateDatabase()
        End If
    End Sub

#End Region

#Region "Private Utility Methods"
    ''' <summary>
    ''' Fill the Application Address and Functionality combo boxes and
    ''' create the List of possible functionality for each Application Address setting
    ''' Fill everything after we read the data from the database
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub FillComboBoxes()
        ' create the List of possible events
        Dim x As Integer
        Dim oEvent() As Object

        If cCustomer.Version < 14 Then
            ReDim oEvent(52)
            oEvent(0) = New ListItemNumeric("None", 0)
            oEvent(1) = New ListItemNumeric("End of Exit Delay", 96)
            oEvent(2) = New ListItemNumeric("Alarm", 97)
            oEvent(3) = New ListItemNumeric("Panel Disarmed", 98)
            oEvent(4) = New ListItemNumeric("Panel Armed", 99)
            oEvent(5) = New ListItemNumeric("Zone 1 Unsealed", 1)
            oEvent(6) = New ListItemNumeric("Zone 2 Unsealed", 2)
            oEvent(7) = New ListItemNumeric("Zone 3 Unsealed", 3)
            oEvent(8) = New ListItemNumeric("Zone 4 Unsealed", 4)
            oEvent(9) = New ListItemNumeric("Zone 5 Unsealed", 5)
            oEvent(10) = New ListItemNumeric("Zone 6 Unsealed", 6)
            oEvent(11) = New ListItemNumeric("Zone 7 Unsealed", 7)
            oEvent(12) = New ListItemNumeric("Zone 8 Unsealed", 8)
            oEvent(13) = New ListItemNumeric("Zone 9 Unsealed", 9)
            oEvent(14) = New ListItemNumeric("Zone 10 Unsealed", 10)
            oEvent(15) = New ListItemNumeric("Zone 11 Unsealed", 11)
            oEvent(16) = New ListItemNumeric("Zone 12 Unsealed", 12)
            oEvent(17) = New ListItemNumeric("Zone 13 Unsealed", 13)
            oEvent(18) = New ListItemNumeric("Zone 14 Unsealed", 14)
            oEvent(19) = New ListItemNumeric("Zone 15 Unsealed", 15)
            oEvent(20) = New ListItemNumeric("Zone 16 Unsealed", 16)
            oEvent(21) = New ListItemNumeric("Zone 1 Unsealed & Area Armed", 41)
            oEvent(22) = New ListItemNumeric("Zone 2 Unsealed & Area Armed", 42)
            oEvent(23) = New ListItemNumeric("Zone 3 Unsealed & Area Armed", 43)
            oEvent(24) = New ListItemNumeric("Zone 4 Unsealed & Area Armed", 44)
            oEvent(25) = New ListItemNumeric("Zone 5 Unsealed & Area Armed", 45)
            oEvent(26) = New ListItemNumeric("Zone 6 Unsealed & Area Armed", 46)
            oEvent(27) = New ListItemNumeric("Zone 7 Unsealed & Area Armed", 47)
            oEvent(28) = New ListItemNumeric("Zone 8 Unsealed & Area Armed", 48)
            oEvent(29) = New ListItemNumeric("Zone 9 Unsealed & Area Armed", 49)
            oEvent(30) = New ListItemNumeric("Zone 10 Unsealed & Area Armed", 50)
            oEvent(31) = New ListItemNumeric("Zone 11 Unsealed & Area Armed", 51)
            oEvent(32) = New ListItemNumeric("Zone 12 Unsealed & Area Armed", 52)
            oEvent(33) = New ListItemNumeric("Zone 13 Unsealed & Area Armed", 53)
            oEvent(34) = New ListItemNumeric("Zone 14 Unsealed & Area Armed", 54)
            oEvent(35) = New ListItemNumeric("Zone 15 Unsealed & Area Armed", 55)
            oEvent(36) = New ListItemNumeric("Zone 16 Unsealed & Area Armed", 56)
            oEvent(37) = New ListItemNumeric("Zone 1 Unsealed & Panel Disarmed", 71)
            oEvent(38) = New ListItemNumeric("Zone 2 Unsealed & Panel Disarmed", 72)
            oEvent(39) = New ListItemNumeric("Zone 3 Unsealed & Panel Disarmed", 73)
            oEvent(40) = New ListItemNumeric("Zone 4 Unsealed & Panel Disarmed", 74)
            oEvent(41) = New ListItemNumeric("Zone 5 Unsealed & Panel Disarmed", 75)
            oEvent(42) = New ListItemNumeric("Zone 6 Unsealed & Panel Disarmed", 76)
            oEvent(43) = New ListItemNumeric("Zone 7 Unsealed & Panel Disarmed", 77)
            oEvent(44) = New ListItemNumeric("Zone 8 Unsealed & Panel Disarmed", 78)
            oEvent(45) = New ListItemNumeric("Zone 9 Unsealed & Panel Disarmed", 79)
            oEvent(46) = New ListItemNumeric("Zone 10 Unsealed & Panel Disarmed", 80)
            oEvent(47) = New ListItemNumeric("Zone 11 Unsealed & Panel Disarmed", 81)
            oEvent(48) = New ListItemNumeric("Zone 12 Unsealed & Panel Disarmed", 82)
            oEvent(49) = New ListItemNumeric("Zone 13 Unsealed & Panel Disarmed", 83)
            oEvent(50) = New ListItemNumeric("Zone 14 Unsealed & Panel Disarmed", 84)
            oEvent(51) = New ListItemNumeric("Zone 15 Unsealed & Panel Disarmed", 85)
            oEvent(52) = New ListItemNumeric("Zone 16 Unsealed & Panel Disarmed", 86)
        Else ' Version is 14 or greater
            ReDim oEvent(53)
            oEvent(0) = New ListItemNumeric("None", 0)
            oEvent(1) = New ListItemNumeric("Panel Monitor mode started", 95)
            oEvent(2) = New ListItemNumeric("End of Exit Delay", 96)
            oEvent(3) = New ListItemNumeric("Alarm", 97)
            oEvent(4) = New ListItemNumeric("Panel Disarmed", 98)
            oEvent(5) = New ListItemNumeric("Panel Armed", 99)
            oEvent(6) = New ListItemNumeric("Zone 1 Unsealed", 1)
            oEvent(7) = New ListItemNumeric("Zone 2 Unsealed", 2)
            oEvent(8) = New ListItemNumeric("Zone 3 Unsealed", 3)
            oEvent(9) = New ListItemNumeric("Zone 4 Unsealed", 4)
            oEvent(10) = New ListItemNumeric("Zone 5 Unsealed", 5)
            oEvent(11) = New ListItemNumeric("Zone 6 Unsealed", 6)
            oEvent(12) = New ListItemNumeric("Zone 7 Unsealed", 7)
            oEvent(13) = New ListItemNumeric("Zone 8 Unsealed", 8)
            oEvent(14) = New ListItemNumeric("Zone 9 Unsealed", 9)
            oEvent(15) = New ListItemNumeric("Zone 10 Unsealed", 10)
            oEvent(16) = New ListItemNumeric("Zone 11 Unsealed", 11)
            oEvent(17) = New ListItemNumeric("Zone 12 Unsealed", 12)
            oEvent(18) = New ListItemNumeric("Zone 13 Unsealed", 13)
            oEvent(19) = New ListItemNumeric("Zone 14 Unsealed", 14)
            oEvent(20) = New ListItemNumeric("Zone 15 Unsealed", 15)
            oEvent(21) = New ListItemNumeric("Zone 16 Unsealed", 16)
            oEvent(22) = New ListItemNumeric("Zone 1 Unsealed & Area Armed", 41)
            oEvent(23) = New ListItemNumeric("Zone 2 Unsealed & Area Armed", 42)
            oEvent(24) = New ListItemNumeric("Zone 3 Unsealed & Area Armed", 43)
            oEvent(25) = New ListItemNumeric("Zone 4 Unsealed & Area Armed", 44)
            oEvent(26) = New ListItemNumeric("Zone 5 Unsealed & Area Armed", 45)
            oEvent(27) = New ListItemNumeric("Zone 6 Unsealed & Area Armed", 46)
            oEvent(28) = New ListItemNumeric("Zone 7 Unsealed & Area Armed", 47)
            oEvent(29) = New ListItemNumeric("Zone 8 Unsealed & Area Armed", 48)
            oEvent(30) = New ListItemNumeric("Zone 9 Unsealed & Area Armed", 49)
            oEvent(31) = New ListItemNumeric("Zone 10 Unsealed & Area Armed", 50)
            oEvent(32) = New ListItemNumeric("Zone 11 Unsealed & Area Armed", 51)
            oEvent(33) = New ListItemNumeric("Zone 12 Unsealed & Area Armed", 52)
            oEvent(34) = New ListItemNumeric("Zone 13 Unsealed & Area Armed", 53)
            oEvent(35) = New ListItemNumeric("Zone 14 Unsealed & Area Armed", 54)
            oEvent(36) = New ListItemNumeric("Zone 15 Unsealed & Area Armed", 55)
            oEvent(37) = New ListItemNumeric("Zone 16 Unsealed & Area Armed", 56)
            oEvent(38) = New ListItemNumeric("Zone 1 Unsealed & Panel Disarmed", 71)
            oEvent(39) = New ListItemNumeric("Zone 2 Unsealed & Panel Disarmed", 72)
            oEvent(40) = New ListItemNumeric("Zone 3 Unsealed & Panel Disarmed", 73)
            oEvent(41) = New ListItemNumeric("Zone 4 Unsealed & Panel Disarmed", 74)
            oEvent(42) = New ListItemNumeric("Zone 5 Unsealed & Panel Disarmed", 75)
            oEvent(43) = New ListItemNumeric("Zone 6 Unsealed & Panel Disarmed", 76)
            oEvent(44) = New ListItemNumeric("Zone 7 Unsealed & Panel Disarmed", 77)
            oEvent(45) = New ListItemNumeric("Zone 8 Unsealed & Panel Disarmed", 78)
            oEvent(46) = New ListItemNumeric("Zone 9 Unsealed & Panel Disarmed", 79)
            oEvent(47) = New ListItemNumeric("Zone 10 Unsealed & Panel Disarmed", 80)
            oEvent(48) = New ListItemNumeric("Zone 11 Unsealed & Panel Disarmed", 81)
            oEvent(49) = New ListItemNumeric("Zone 12 Unsealed & Panel Disarmed", 82)
            oEvent(50) = New ListItemNumeric("Zone 13 Unsealed & Panel Disarmed", 83)
            oEvent(51) = New ListItemNumeric("Zone 14 Unsealed & Panel Disarmed", 84)
            oEvent(52) = New ListItemNumeric("Zone 15 Unsealed & Panel Disarmed", 85)
            oEvent(53) = New ListItemNumeric("Zone 16 Unsealed & Panel Disarmed", 86)
        End If

        For x = 1 To 16
            cboEvent(x).Items.AddRange(oEvent)
        Next x

        ' Define the Aplication Identities for each combobox    
        oApplicationIdentity(0) = New ListItemNumeric("Lighting", 1)
        oApplicationIdentity(1) = New ListItemNumeric("Trigger Control", 2)
        oApplicationIdentity(2) = New ListItemNumeric("Enable Control", 3)

        ' fill the Lighting functionality
        oFunctionLighting(0) = New ListItemNumeric("OFF", 0)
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

        ' fill the Trigger Control functionality
        oFunctionTriggerControl(0) = New ListItemNumeric("Trigger Min", 0)
        oFunctionTriggerControl(1) = New ListItemNumeric("Trigger Max", 15)
        oFunctionTriggerControl(2) = New ListItemNumeric("Trigger Action", 20)

        ' fill the Enable Control functionality
        oFunctionEnableControl(0) = New ListItemNumeric("Set Network Variable", 20)

    End Sub

    Public Sub RefreshFormData()
        Dim strConnect As String
        Dim objCmd As OleDb.OleDbCommand = Nothing
        Dim objReader As OleDb.OleDbDataReader = Nothing
        Dim i As Integer
        Dim s As String


        If blnFormLoaded Then
            strConnect = clsDatabase.ConnectStringBuild()

            Try
                ' Define Command Object Properties.
                objCmd = New System.Data.OleDb.OleDbCommand
                objCmd.Connection = New OleDb.OleDbConnection(strConnect)

                ' Now, define the SQL Statement you want to execute
                With objCmd
                    ' open the connection
                    .Connection.Open()
                    ' retrieve the record
                    .CommandText = "SELECT * from tblD16CBus WHERE CustomerID = ?"
                    .Parameters.AddWithValue("@CustomerID", cCustomer.CustomerID)
                    ' Create Reader from the SQL Command. 
                    objReader = .ExecuteReader
                    If objReader.Read Then
                        For i = 1 To 16
                            s = objReader("CBusOutputControl" & i.ToString).ToString
                            ' strip the 0 only records 
                            If s.Length > 0 AndAlso s.Length < 8 Then
                                s = ""
                            End If
                            txtValue(i).Text = s
                            ' repopulate the combo boxes
                            UpdateOutputControlDisplay(i)
                        Next i
                        ' The C-Bus ARM Application Address fields
                        txtCBusARMApplicationAddress.Text = objReader("CBusARMApplicationAddress").ToString
                        ' The C-Bus ARM Area 1 
                        txtCBusARMArea1GroupAddress.Text = objReader("CBusARMArea1GroupAddress").ToString
                        ' The C-Bus ARM Areas 2
                        txtCBusARMArea2GroupAddress.Text = objReader("CBusARMArea2GroupAddress").ToString
                        ' The C-Bus ARM Areas 1 & 2
                        txtCBusARMAreas1_2GroupAddress.Text = objReader("CBusARMAreas1_2GroupAddress").ToString
                        ' The C-Bus MONITOR ARM Group Address field
                        txtCBusMONITOR_ARMGroupAddress.Text = objReader("CBusMONITOR_ARMGroupAddress").ToString
                        ' The C-Bus Enable Checkbox
                        chkCBusEnable.Checked = CBool(objReader("CBusEnable"))

                    End If
                    ' Close Reader
                    objReader.Close()
                    ' Close Connection 
                    .Connection.Close()
                End With

            Catch SQLException As System.Data.OleDb.OleDbException
                MsgBox(SQLException.Message, MsgBoxStyle.Critical, "SQL Error")
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
            Finally
                If objReader IsNot Nothing Then objReader.Close()
                If objCmd IsNot Nothing AndAlso objCmd.Connection IsNot Nothing Then objCmd.Connection.Dispose()
                If objCmd IsNot Nothing Then objCmd.Dispose()
            End Try
        End If

    End Sub

    Private Sub UpdateDatabase()
        Dim strConnect As String
        Dim objCmd As OleDb.OleDbCommand = Nothing
        Dim intRecords As Integer
        Dim i As Integer
        Dim s As String

        ' get the database connection string
        strConnect = clsDatabase.ConnectStringBuild()

        ' create the command text
        s = "UPDATE tblD16CBus SET "
        For i = 1 To 16
            s &= "CBusOutputControl" & i.ToString & " = ?, "
        Next i
        ' Now do the CBusARMApplicationAddress
        s &= "CBusARMApplicationAddress = ?, "
        ' Now do the CBusARMArea1GroupAddress
        s &= "CBusARMArea1GroupAddress = ?, "
        ' Now do the CBusARMArea2GroupAddress
        s &= "CBusARMArea2GroupAddress = ?, "
        ' Now do the CBusARMAreas1_2GroupAddress
        s &= "CBusARMAreas1_2GroupAddress = ?, "
        ' Now do the CBusMONITOR_ARMGroupAddress
        s &= "CBusMONITOR_ARMGroupAddress = ?, "
        ' Now do the CBusEnable
        s &= "CBusEnable = ?"
        ' Now the where clause
        s &= " WHERE CustomerID = ?"

        Try
            ' Define Command Object Properties.
            objCmd = New System.Data.OleDb.OleDbCommand
            objCmd.Connection = New OleDb.OleDbConnection(strConnect)
            ' Now, define the SQL Statement you want to execute
            With objCmd
                ' open the connection
                .Connection.Open()
                ' Assign the SQL statement   
                .CommandText = s
                ' the parameters in the order of the statement
                For i = 1 To 16
                    .Parameters.AddWithValue("@CBusOutputControl" & i.ToString, txtValue(i).Text)
                Next i
                .Parameters.AddWithValue("@CBusARMApplicationAddress", txtCBusARMApplicationAddress.Text)
                .Parameters.AddWithValue("@CBusARMArea1GroupAddress", txtCBusARMArea1GroupAddress.Text)
                .Parameters.AddWithValue("@CBusARMArea2GroupAddress", txtCBusARMArea2GroupAddress.Text)
                .Parameters.AddWithValue("@CBusARMAreas1_2GroupAddress", txtCBusARMAreas1_2GroupAddress.Text)
                .Parameters.AddWithValue("@CBusMONITOR_ARMGroupAddress", txtCBusMONITOR_ARMGroupAddress.Text)
                .Parameters.AddWithValue("@CBusEnable", chkCBusEnable.Checked)
                .Parameters.AddWithValue("@CustomerID", cCustomer.CustomerID)
                ' save the record
                intRecords = .ExecuteNonQuery
                If intRecords <> 1 Then
                    MsgBox("Update Failed.", MsgBoxStyle.Critical, "Update")
                End If
                ' Close Connection 
                .Connection.Close()
            End With

        Catch SQLException As System.Data.OleDb.OleDbException
            blnDataChanged = True
            MsgBox(SQLException.Message, MsgBoxStyle.Critical, "SQL Error")
        Catch ex As Exception
            blnDataChanged = True
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        Finally
            If objCmd IsNot Nothing AndAlso objCmd.Connection IsNot Nothing Then objCmd.Connection.Dispose()
            If objCmd IsNot Nothing Then objCmd.Dispose()
        End Try
    End Sub


    Private Sub CheckChanges()
        Dim x As Integer
        Dim objChanged() As Boolean
        ' Get the optionschanged array 
        objChanged = CheckData.OptionsChanged

        ' p150e31 with a property sheet CBus is checked 
        If objChanged(449) Then
            chkCBusEnable.ForeColor = Color.Red
        End If

        For x = 1 To 16
            If objChanged(450 + x - 1) Then
                lblOption(x).ForeColor = Color.Red
            End If
        Next

        ' evaluate the text boxes p167E-171E

        If objChanged(466) Then
            lblCBusARMApplicationAddress.ForeColor() = Color.Red
        End If
        If objChanged(467) Then
            lblCBusARMArea1GroupAddress.ForeColor() = Color.Red
        End If
        If objChanged(468) Then
            lblCBusARMArea2GroupAddress.ForeColor() = Color.Red
        End If
        If objChanged(469) Then
            lblCBusARMAreas1_2GroupAddress.ForeColor = Color.Red
        End If
        If objChanged(470) Then
            lblCBusMONITOR_ARMGroupAddress.ForeColor() = Color.Red
        End If

    End Sub
#End Region

#Region "Page Control Events"
#Region "Generic Numeric Textbox Control Events"
    Private Sub EnterTextBoxToBeValidated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCBusARMApplicationAddress.Enter, txtCBusARMArea2GroupAddress.Enter, txtCBusARMArea1GroupAddress.Enter, txtCBusMONITOR_ARMGroupAddress.Enter, txtCBusARMAreas1_2GroupAddress.Enter
        ' Define the currently entered text as original for checking and possible restoration if needed
        strOriginalText = CType(sender, TextBox).Text
    End Sub

    Private Sub NumericTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCBusARMApplicationAddress.KeyPress, txtCBusARMArea2GroupAddress.KeyPress, txtCBusARMArea1GroupAddress.KeyPress, txtCBusMONITOR_ARMGroupAddress.KeyPress, txtCBusARMAreas1_2GroupAddress.KeyPress
        If Not (e.KeyChar Like "#") AndAlso e.KeyChar >= " "c Then e.Handled = True
    End Sub

    Private Sub txtCBusARMApplicationAddress_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtCBusARMApplicationAddress.Validating
        ' Validate the text to be entered as numeric with range checking
        If Not CheckData.ValidateNumber(CType(sender, TextBox), 48, 95, "The Application Address can have the range of 48 to 95.", strOriginalText) Then
            e.Cancel = True
        End If
    End Sub

    Private Sub txtCBusGroupAddress_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtCBusARMArea1GroupAddress.Validating, txtCBusARMAreas1_2GroupAddress.Validating, txtCBusMONITOR_ARMGroupAddress.Validating, txtCBusARMArea2GroupAddress.Validating
        ' Validate the text to be entered as numeric with range checking
        If Not CheckData.ValidateNumber(CType(sender, TextBox), 0, 255, "The Group Address can have the range of 0 to 255.", strOriginalText) Then
            e.Cancel = True
        End If
    End Sub

    Private Sub Control_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCBusARMApplicationAddress.Validated, txtCBusARMAreas1_2GroupAddress.Validated, txtCBusARMArea1GroupAddress.Validated, txtCBusMONITOR_ARMGroupAddress.Validated, txtCBusARMArea2GroupAddress.Validated, chkCBusEnable.Validated
        ' Set changed flag on valid entry
        blnDataChanged = True
    End Sub
#End Region

#Region "Output Control Events"
    Private Sub CBusOutputControl_Validated(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim txt As TextBox

        ' Set changed flag on valid entry
        blnDataChanged = True
        ' Get the textbox object 
        txt = CType(sender, TextBox)
        ' fill the CBus event, identity, application identity and functionality dropdowns from the value
        UpdateOutputControlDisplay(CInt(txt.Tag))

    End Sub

    Private Sub CBusOutputControl_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        ' Validate the Value field according to the manual (V2) cbusManual.pdf pages 13-17
        Dim txt As TextBox
        Dim intEventCode As Integer
        Dim intApplicationIdentity As Integer
        Dim intFunctionality As Integer
        Dim intIdentity As Integer
        Dim intValue As Integer
        Dim blnValid As Boolean
        Dim StrMsgboxText As String
        Dim intKeyCodeOff As Integer

        ' Get the textbox object 
        txt = CType(sender, TextBox)
        ' is it zero or a valid length, we will remove all the zero event records later
        blnValid = False
        StrMsgboxText = "Unknown Error"

        ' the 0 only events denote an OFF C-Bus command and message is blank, they are purged from the dB before it is written
        ' for identity=0 application should be 1 and functionality should be 0
        If cCustomer.Version < 14 Then
            intKeyCodeOff = 96
        Else
            intKeyCodeOff = 95
        End If
        If txt.Text.Length = 0 Then
            ' this allows an empty string without any error message
            blnValid = True
            ' Is it a zero entry
        ElseIf txt.Text = "0" Then
            ' the 0 only records will be purged before return to the database
            txt.Text = ""
            blnValid = True
        ElseIf IsNumeric(txt.Text) Then
            If txt.Text.Length = 8 Or txt.Text.Length = 11 Then
                ' 8 digit code is OFF/ ON, 11 digit is more complex
                ' digits 1-2 are the C-Bus Output Control Event   
                ' digit 3 is the Application Identity
                ' digits 4-5 are the Functionality
                ' digits 6-8 are the Identity
                ' digits 9-11 are the Argument Value

                intEventCode = CInt(txt.Text.Substring(0, 2))
                intApplicationIdentity = CInt(txt.Text.Substring(2, 1))
                intFunctionality = CInt(txt.Text.Substring(3, 2))
                intIdentity = CInt(txt.Text.Substring(5, 3))
                ' get the mini message value note this is only used in the Lighting Pulse OFF/ON and Lighting Ramp functions
                If txt.Text.Length = 11 Then
                    intValue = CInt(txt.Text.Substring(8, 3))
                End If
                ' now check the values
                Select Case intEventCode
                    Case 1 To 16, 41 To 56, 71 To 86, intKeyCodeOff To 99
                        ' valid events
                        If intIdentity >= 0 AndAlso intIdentity <= 254 Then
                            Select Case intApplicationIdentity
                                Case 1
                                    ' for lighting check various functions
                                    Select Case intFunctionality
                                        Case 0, 15
                                            ' lighting OFF/ON arguments 0,15
                                            If txt.Text.Length = 8 Then
                                                blnValid = True
                                            Else
                                                StrMsgboxText = "Argument not used with Lighting OFF/ON."
                                            End If
                                        Case 16 To 19
                                            ' lighting Pulse ON/OFF seconds/minutes 16,17,18,19
                                            ' need to check the Value field is present
                                            If txt.Text.Length = 11 Then
                                                ' Check the MiniMessage values
                                                If intValue >= 0 AndAlso intValue <= 255 Then
                                                    blnValid = True
                                                Else
                                                    StrMsgboxText = "Argument must be between 000 and 255 for Lighting Pulse OFF/ON."
                                                End If
                                            Else
                                                StrMsgboxText = "Argument must be included with Lighting Pulse OFF/ON."
                                            End If
                                        Case 20 To 35
                                            ' check value for lighting ramp 20-35
                                            ' need to check the Value field is present
                                            If txt.Text.Length = 11 Then
                                                ' Check the MiniMessage values
                                                If intValue >= 0 AndAlso intValue <= 100 Then
                                                    blnValid = True
                                                Else
                                                    StrMsgboxText = "Argument must be between 000 and 100 for Lighting Ramp."
                                                End If
                                            Else
                                                StrMsgboxText = "Argument must be included with Lighting Ramp."
                                            End If
                                        Case Else
                                            StrMsgboxText = "Function must be 00, or 15 to 35 for Lighting."
                                    End Select
                                Case 2
                                    ' for trigger control check various functions
                                    Select Case intFunctionality
                                        Case 0, 15
                                            ' Trigger Control Min/MAx arguments 0,15
                                            If txt.Text.Length = 8 Then
                                                blnValid = True
                                            Else
                                                StrMsgboxText = "Argument not used with Trigger Control Min/Max."
                                            End If
                                        Case 20
                                            ' need to check the Value field is present
                                            If txt.Text.Length = 11 Then
                                                ' Check the MiniMessage values
                                                If intValue >= 0 AndAlso intValue <= 255 Then
                                                    blnValid = True
                                                Else
                                                    StrMsgboxText = "Argument must be between 000 and 255 for Trigger Action."
                                                End If
                                            Else
                                                StrMsgboxText = "Argument must be included with Trigger Action."
                                            End If
                                        Case Else
                                            StrMsgboxText = "Function must be 00, 15 or 20 for Trigger Control."
                                    End Select
                                Case 3
                                    ' Enable Control has only one Functionality (20) 
                                    If intFunctionality = 20 Then
                                        ' Server Set Network Varaible  
                                        ' need to check the Value field is present
                                        If txt.Text.Length = 11 Then
                                            ' Check the MiniMessage values
                                            If intValue >= 0 AndAlso intValue <= 255 Then
                                                blnValid = True
                                            Else
                                                StrMsgboxText = "Argument must be between 0 and 255 for Set Network Variable."
                                            End If
                                        Else
                                            StrMsgboxText = "Argument must be included with Trigger Action."
                                        End If
                                    Else
                                        StrMsgboxText = "Function must be 20 with Enable Control."
                                    End If
                                Case Else
                                    StrMsgboxText = "Application Identity must be between 1 and 3."
                            End Select
                        Else
                            StrMsgboxText = "Identity must be between 0 and 254."
                        End If
                    Case Else
                        StrMsgboxText = "Event number must range from 1-16, 41-56, 71-86 or " & intKeyCodeOff.ToString & "-99."
                End Select
            Else
                StrMsgboxText = "Output Control Value must be 8 or 11 digits."
            End If
        End If

        If Not blnValid Then
            MessageBox.Show(StrMsgboxText, "Invalid Output Control", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Restore the original text
            With txt
                If .CanUndo Then
                    .ClearUndo()
                End If
                .Text = strOriginalText
                ' Re-select all text as user had to fix error
                .SelectAll()
            End With
        End If
    End Sub

    Private Sub CBusEvent_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs)
        ' if there is a change from the original entry, set the value field to 8 zero's and clear the dependant data fields 
        Dim intEventOption As Integer
        Dim intEventValue As Integer
        Dim CBox As ComboBox

        CBox = CType(sender, ComboBox)
        ' get the EventOptionNumber 1 to 16 being changed from the combo box tag
        intEventOption = CInt(CBox.Tag)

        ' get the new EventValue from the ListItem which is the EventKeyNumber on screen
        intEventValue = CType(cboEvent(intEventOption).SelectedItem, ListItemNumeric).Value
        ' check for zero 
        If intEventValue = 0 Then
            ' it is a zero entry which is purged, so there is no message  
            txtValue(intEventOption).Text = ""
        Else
            ' Is this a first time entry with empty value field 
            If txtValue(intEventOption).Text.Length < 8 Then
                ' then we are creating a new OFF command message
                ' update the command text for a new OFF 8 digit command
                txtValue(intEventOption).Text = intEventValue.ToString("D2") & "100000"
            Else
                ' modify the 8 /11digit message with the new event code number
                txtValue(intEventOption).Text = intEventValue.ToString("D2") & txtValue(intEventOption).Text.Substring(2)
            End If
        End If
        ' now update the other dropdown combo boxes to match the displayed code using existing code
        UpdateOutputControlDisplay(intEventOption)
    End Sub

    Private Sub CBusApplicationIdentity_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs)
        ' try and preserve the existing Functionality, if it is not compatible change as a default
        Dim intEventOption As Integer
        Dim NewApplicationIdentity As Integer
        Dim intFunction As Integer
        Dim CBox As ComboBox

        CBox = CType(sender, ComboBox)
        ' get the EventOptionNumber 1 to 16 being changed from the combo box tag
        intEventOption = CInt(CBox.Tag)
        ' get the ApplicationIdentity being changed from the ListItem which contains the ApplicationIdentityNumber on screen
        NewApplicationIdentity = CType(cboApplicationIdentity(intEventOption).SelectedItem, ListItemNumeric).Value
        ' get the existing functionality
        intFunction = CInt(txtValue(intEventOption).Text.Substring(3, 2))
        ' do we need to change the functionality according to the manual cbusManual.pdf p.13-17,
        Select Case NewApplicationIdentity
            Case 1
                ' lighting , functionality must be 0 or 15 to 35
                If intFunction <> 0 AndAlso (intFunction < 15 OrElse intFunction > 35) Then
                    intFunction = 0
                End If
            Case 2
                ' trigger control , functionality must be 0 or 15 or 20
                If intFunction <> 0 AndAlso intFunction <> 15 AndAlso intFunction <> 20 Then
                    intFunction = 0
                End If
            Case 3
                ' enable  control , functionality must be 20
                If intFunction <> 20 Then
                    intFunction = 20
                End If
        End Select
        ' is this a change to an 8 digit OFF/ON entry which is checked by the validating event or a new entry
        ' the default setting is an 11 digit trigger action  entry value 100, mask the argument in case there is an error in function
        Dim intValue As Integer
        If intFunction = 0 OrElse intFunction = 15 Then
            ' update the message with the new Identity and a check version of the existing Function
            txtValue(intEventOption).Text = txtValue(intEventOption).Text.Substring(0, 2) & NewApplicationIdentity.ToString() & intFunction.ToString("d2") & txtValue(intEventOption).Text.Substring(5, 3)
        Else
            ' does the 11 digit value exist
            If txtValue(intEventOption).Text.Length = 11 Then
                intValue = CInt(txtValue(intEventOption).Text.Substring(8))
            End If
            ' check the value 
            If CheckCBusArgument(NewApplicationIdentity, intFunction, intValue) = False Then
                intValue = 0
            End If
            ' update the message with the new Identity, function and Values
            txtValue(intEventOption).Text = txtValue(intEventOption).Text.Substring(0, 2) & NewApplicationIdentity.ToString() & intFunction.ToString("d2") & txtValue(intEventOption).Text.Substring(5, 3) & intValue.ToString("D3")
        End If
        ' update the functionality combobox to suit the ApplicationIdentity value
        UpdateOutputControlDisplay(intEventOption)
    End Sub

    Private Sub CBusFunction_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs)
        ' try and preserve the existing Functionality, if it is not compatible change as a default
        Dim intEventOption As Integer
        Dim NewFunction As Integer
        Dim intApplicationIdentity As Integer
        Dim CBox As ComboBox

        CBox = CType(sender, ComboBox)
        ' get the EventOptionNumber 1 to 16 being changed from the combo box tag
        intEventOption = CInt(CBox.Tag)
        ' get the existing Application Identity which cannot be changed on this event
        intApplicationIdentity = CInt(txtValue(intEventOption).Text.Substring(2, 1))
        ' get the new Function from the ListItem which contains the Functionality Number on screen
        NewFunction = CType(cboFunctionality(intEventOption).SelectedItem, ListItemNumeric).Value

        Dim intValue As Integer
        ' does the 11 digit value exist
        If txtValue(intEventOption).Text.Length = 11 Then
            intValue = CInt(txtValue(intEventOption).Text.Substring(8))
        End If
        ' is this a change to an 8 digit OFF/ON entry which is checked by the validating event or a new entry
        If NewFunction = 0 OrElse NewFunction = 15 Then
            ' update the message with the existing Identity and new Function
            txtValue(intEventOption).Text = txtValue(intEventOption).Text.Substring(0, 3) & NewFunction.ToString("d2") & txtValue(intEventOption).Text.Substring(5, 3)
        Else
            ' does the 11 digit value exist
            If txtValue(intEventOption).Text.Length = 11 Then
                intValue = CInt(txtValue(intEventOption).Text.Substring(8))
            End If
            ' check the value 
            If CheckCBusArgument(intApplicationIdentity, NewFunction, intValue) = False Then
                intValue = 0
            End If
            ' update the message with the existing Identity, new function and argument
            txtValue(intEventOption).Text = txtValue(intEventOption).Text.Substring(0, 3) & NewFunction.ToString("d2") & txtValue(intEventOption).Text.Substring(5, 3) & intValue.ToString("D3")
        End If
        ' update the functionality combobox to suit the ApplicationIdentity value
        UpdateOutputControlDisplay(intEventOption)
    End Sub

    Private Function CheckCBusArgument(ByVal CBusApplicationIdentity As Integer, ByVal CBusFunction As Integer, ByVal CBusArgument As Integer) As Boolean
        ' supports the function routine to check changes to the argument 
        If CBusArgument < 0 Then
            Return False
        End If
        ' for Lighting Ramp the Argument should be between 0 and 100, Lighting Ramp if identity 1 and function >20     
        If CBusApplicationIdentity = 1 AndAlso CBusFunction > 20 Then
            If CBusArgument > 100 Then
                Return False
            End If
        Else
            If CBusArgument > 255 Then
                Return False
            End If
        End If
        Return True
    End Function

    Private Sub txtIdentity_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        ' Validate the text to be entered as numeric with range checking
        ' Identity text box has the extent range of 0 to 254 for this event
        If Not CheckData.ValidateNumber(CType(sender, TextBox), 0, 254, "C-Bus Identity value must be between 000 and 254.", strOriginalText, 3) Then
            e.Cancel = True
        End If
    End Sub

    Private Sub txtIdentity_Validated(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Set changed flag on valid entry
        blnDataChanged = True
        ' update the message display field with the value from this field   
        Dim txt As TextBox
        Dim CBoxNo As Integer

        ' Get the textbox object
        txt = CType(sender, TextBox)
        ' get the combo box number from the tag 
        CBoxNo = CInt(txt.Tag)
        ' update the value text, we just have to overwrite the identity value
        txtValue(CBoxNo).Text = txtValue(CBoxNo).Text.Substring(0, 5) & txtIdentity(CBoxNo).Text & txtValue(CBoxNo).Text.Substring(8)

    End Sub

    Private Sub txtArgument_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        ' P168EB16405050124 is equivalent to central area 240 pulse on ON for 36mins
        ' Validate the text to be entered as numeric with range checking
        ' Argument text box has the extent range of 0 to 255 
        Dim CBoxNo As Integer
        Dim intApplicationIdentity As Integer
        Dim intFunction As Integer

        Dim txt As TextBox
        txt = CType(sender, TextBox)
        ' get the combo box number from the tag 
        CBoxNo = CInt(txt.Tag)
        ' get the existing Application Identity and Functions
        intApplicationIdentity = CInt(txtValue(CBoxNo).Text.Substring(2, 1))
        intFunction = CInt(txtValue(CBoxNo).Text.Substring(3, 2))


        ' the value is limited to 000 to 100 for lighting ramp functions 20 and greater 
        Dim intValue As Integer
        intValue = 255
        ' is application identity is 1 (lighting) and function is >=20 (Ramp Lighting functions)
        If intApplicationIdentity = 1 AndAlso intFunction >= 20 Then
            intValue = 100
        End If
        ' validate the new input argument and message boxes
        If Not CheckData.ValidateNumber(CType(sender, TextBox), 0, intValue, "C-Bus Argument value for this function must be between 000 and " & intValue.ToString & ".", strOriginalText, 3) Then
            e.Cancel = True
        End If
    End Sub

    Private Sub txtArgument_Validated(ByVal sender As Object, ByVal e As System.EventArgs)
        ' what happens when the argument value changes
        ' for most functions the Value for the argument text box is up to three digits (255 max).
        ' for lighting ramps (identity 1, Function >20) the Value for the argument text box is up to 3 digits (100 max).
        Dim CBoxNo As Integer

        ' Set changed flag on valid entry
        blnDataChanged = True
        ' get the combo box number from the tag 
        CBoxNo = CInt(CType(sender, TextBox).Tag)
        ' Update the value text
        txtValue(CBoxNo).Text = txtValue(CBoxNo).Text.Substring(0, 8) & txtArgument(CBoxNo).Text
    End Sub

    Private Sub UpdateOutputControlDisplay(ByVal OutputControlNumber As Integer)
        ' Update the Output Control Drop Down controls on the form from the message string
        ' digits 1-2 are the C-Bus Event code
        ' digit 3 is the C-Bus Application Identity
        ' digits 4-5 are the C-Bus Function
        ' digits 6-8 are the C-Bus Identity
        ' digits 9-11 are the C-Bus Arguments message box 
        Dim CBusEvent As Integer
        Dim CBusApplicationIdentity As Integer
        Dim CBusFunction As Integer

        ' UpDateComboBox the Event value 
        If txtValue(OutputControlNumber).Text.Length = 0 Then
            CBusEvent = 0
        Else
            CBusEvent = CInt(txtValue(OutputControlNumber).Text.Substring(0, 2))
            CBusApplicationIdentity = CInt(txtValue(OutputControlNumber).Text.Substring(2, 1))
            CBusFunction = CInt(txtValue(OutputControlNumber).Text.Substring(3, 2))
        End If
        ' set the event dropdown menu
        mdlMain.FindComboItem(cboEvent(OutputControlNumber), CBusEvent)
        ' clear the application identity and functionality dropdowns each time before repopulation
        cboApplicationIdentity(OutputControlNumber).Items.Clear()
        cboFunctionality(OutputControlNumber).Items.Clear()
        If CBusEvent = 0 Then
            cboApplicationIdentity(OutputControlNumber).Enabled() = False
            cboFunctionality(OutputControlNumber).Enabled() = False
            txtIdentity(OutputControlNumber).Enabled() = False
            txtIdentity(OutputControlNumber).Text = ""
        Else
            cboApplicationIdentity(OutputControlNumber).Enabled() = True
            cboFunctionality(OutputControlNumber).Enabled() = True
            txtIdentity(OutputControlNumber).Enabled() = True
            txtIdentity(OutputControlNumber).Text = txtValue(OutputControlNumber).Text.Substring(5, 3)
            cboApplicationIdentity(OutputControlNumber).Items.AddRange(oApplicationIdentity)
            mdlMain.FindComboItem(cboApplicationIdentity(OutputControlNumber), CBusApplicationIdentity)
            Select Case CBusApplicationIdentity
                Case 1
                    cboFunctionality(OutputControlNumber).Items.AddRange(oFunctionLighting)
                Case 2
                    cboFunctionality(OutputControlNumber).Items.AddRange(oFunctionTriggerControl)
                Case 3
                    cboFunctionality(OutputControlNumber).Items.AddRange(oFunctionEnableControl)
            End Select
            ' set the functionality dropdown menu        
            mdlMain.FindComboItem(cboFunctionality(OutputControlNumber), CBusFunction)
        End If

        ' update the Argument box
        ' first determinae if we are displaying an "8 digit" 0, 000, 255 0 0 or an "11 digit" 0, 000, 255 0 124 argument with value
        ' In the case of a 0, 000, 255 0 0 medium/scrolling message only is the Basic Argument Value not supplied so there is no value field
        If txtValue(OutputControlNumber).Text.Length < 11 Then
            ' So we blank the value field 
            txtArgument(OutputControlNumber).Text = ""
            txtArgument(OutputControlNumber).Enabled = False
        Else
            ' return the existing argument
            txtArgument(OutputControlNumber).Enabled = True
            txtArgument(OutputControlNumber).Text = txtValue(OutputControlNumber).Text.Substring(8, 3)
        End If

    End Sub

    Private Sub EnsureValidate()
        ' Validate the attached child's current value
        ' Handles Errors in Add New changes (Validating does not get called)
        ' How do we do it.
        ' Give focus to any text box
        ' Give focus back to change button 
        ' This either causes a Validate to be fired.
        ' For Add New postvalidation or leaveing REF.F1
        ' Must Validation the Current control
        ' Which we just did above.

        If Me.ActiveControl IsNot Nothing Then
            'both the means of moving the application
            ' focus around the form thus firing the
            'validation events - though this focus
            'move is immediately undone. Doens't happen
            'for non user supplied data

            txtValue(1).Focus()
            chkCBusEnable.Focus()
        End If
    End Sub

#End Region
#End Region

End Class
