' Builds and runs a scrolling editor for the 24 zones of one customer, with a row of combo boxes,
' check boxes, output-group text boxes and zone-number labels for each zone. The Load handler must
' run first: it creates the controls and stores them in per-option arrays indexed by zone number,
' then fills the combo lists, reads the rows from tblD24Zones and highlights changed options.
' Validated events on every input set a shared dirty flag. SaveFormData checks that flag and
' writes all 24 rows back. The Layout and scroll handlers keep the header and detail panels at a
' minimum size and move them together horizontally.
Option Strict On
Option Explicit On 

Imports System.Data.OleDb
Public Class pageD24Zones
    Inherits System.Windows.Forms.UserControl
#Region "Class level variables"
    ''' <summary>
    ''' Set by ControlValidated and cleared after a refresh or a save; SaveFormData writes to the
    ''' database only while it is True.
    ''' </summary>
    Private blnDataChanged As Boolean
    ''' <summary>
    ''' Set in the Load handler before RefreshFormData runs, so a refresh asked for earlier does
    ''' nothing instead of touching control arrays that are still empty.
    ''' </summary>
    Private blnFormLoaded As Boolean
    ''' <summary>
    ''' Holds the text of the output-group box that last received focus, so the validator can check
    ''' it against the old value; one field is enough because only one box can hold focus at a time.
    ''' </summary>
    Private strOriginalValue As String

    'For panels and form sizing
    Private intMinimumPanelWidth As Integer = 760
    ''' <summary>
    ''' Below these client sizes the Layout handler shows the scroll bars and keeps the panels at
    ''' exactly 760 by 600, so the fixed column positions stay reachable.
    ''' </summary>
    Private intMinimumPanelHeight As Integer = 600

    'Array of components used
    '------------------------
    'Section headers
    Friend lblZonesA(24) As Label
    Friend lblZonesB(24) As Label
    Friend lblZonesC(24) As Label
    Friend lblZonesD(24) As Label

    ''' <summary>
    ''' Every array has upper bound 24, so indices 0 to 24 exist, but only 1 to 24 are filled, one
    ''' per zone, and index 0 stays Nothing; loops elsewhere all run from 1 to 24.
    ''' </summary>
    Private cboZoneEntryDelayType(24) As ComboBox
    Private cboZoneSensitivityLevel(24) As ComboBox

    Private chkZoneVibrationSensitivity(24) As CheckBox
    Private chkZoneTwoTrigger(24) As CheckBox
    Private chkZoneLockout(24) As CheckBox
    Private chkZoneExclude(24) As CheckBox
    Private chkZoneNoExitDelay(24) As CheckBox
    Private chkZoneArea1(24) As CheckBox
    Private chkZoneArea2(24) As CheckBox
    Private chkZoneArea3(24) As CheckBox
    Private chkZoneMonitor1(24) As CheckBox
    Private chkZoneMonitor2(24) As CheckBox

    Private txtZoneArmOutput(24) As TextBox
    Private txtZoneDisarmOutput(24) As TextBox
    Private txtZoneMonitorOutput(24) As TextBox

#End Region

    ''' <summary>
    ''' Scratch reference reused for each new label before it is stored in one of the lblZones
    ''' arrays; after creation it simply points at the last label made.
    ''' </summary>
    Friend lblLabel As System.Windows.Forms.Label

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region "Startup and closedown"

    ''' <summary>
    ''' Creates 24 rows of controls at fixed x positions that must match the header lines drawn in
    ''' pnlZoneHeader_Paint, stores each control in its array slot and attaches the event handlers.
    ''' Layout is suspended so the panel does not relayout after each of the several hundred
    ''' additions.
    ''' </summary>
    Private Sub CreatePageControls()
        'Create all the required components        
        Me.pnlDetails.SuspendLayout()
        'One set for each zone
        For n As Integer = 1 To 24
            ' Rows are 24 pixels apart, starting 8 pixels down: zone 1 sits at y 8, zone 2 at 32
            ' and zone 24 at 23 * 24 + 8 = 560, which fits within the 600-pixel minimum panel
            ' height.
            Dim intLineY As Integer = (n - 1) * 24 + 8
            'Zone number, Section A
            Me.lblLabel = New Label
            With Me.lblLabel
                .BackColor = System.Drawing.SystemColors.Control
                .Location = New System.Drawing.Point(10, intLineY)
                .Name = "lblZone" & n.ToString & "A"
                .BorderStyle = BorderStyle.FixedSingle
                .Size = New System.Drawing.Size(32, 20)
                .TabIndex = 0
                .Text = n.ToString
                .TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            End With
            ' The same label number appears in four sections (A to D) so that each block of
            ' columns has its own zone number beside it.
            lblZonesA(n) = Me.lblLabel
            Me.pnlDetails.Controls.Add(Me.lblLabel)

            'Entry Delay & Sensitivity Level
            'Entry Delay
            Me.cboComboBox = New ComboBox
            With Me.cboComboBox
                .Location = New System.Drawing.Point(50, intLineY)
                .Name = "cboZone" & n.ToString & "EntryDelayType"
                .Size = New System.Drawing.Size(110, 21)
                .Tag = n
                .TabIndex = 0
            End With
            Me.cboZoneEntryDelayType(n) = Me.cboComboBox
            Me.pnlDetails.Controls.Add(Me.cboComboBox)
            ' Every input control gets ControlValidated, so leaving any of them marks the page as
            ' changed, even if its value was not edited.
            AddHandler Me.cboComboBox.Validated, AddressOf ControlValidated
            'Sensitivity Level
            Me.cboComboBox = New ComboBox
            With Me.cboComboBox
                .Location = New System.Drawing.Point(170, intLineY)
                .Name = "cboZone" & n.ToString & "SensitivityLevel"
                .Size = New System.Drawing.Size(110, 21)
                .Tag = n
                .TabIndex = 0
            End With
            Me.cboZoneSensitivityLevel(n) = Me.cboComboBox
            Me.pnlDetails.Controls.Add(Me.cboComboBox)
            AddHandler Me.cboComboBox.Validated, AddressOf ControlValidated

            'Vibration Sensitivity
            Me.chkCheckBox = New CheckBox
            With Me.chkCheckBox
                .CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
                .Location = New System.Drawing.Point(290, intLineY)
                .Name = "chkZone" & n.ToString & "VibrationSensitivity"
                .Size = New System.Drawing.Size(16, 16)
                .TabIndex = 0
            End With
            Me.chkZoneVibrationSensitivity(n) = Me.chkCheckBox
            Me.pnlDetails.Controls.Add(Me.chkCheckBox)
            AddHandler Me.chkCheckBox.Validated, AddressOf ControlValidated

            'Two Trigger
            Me.chkCheckBox = New CheckBox
            With Me.chkCheckBox
                .CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
                .Location = New System.Drawing.Point(310, intLineY)
                .Name = "chkZone" & n.ToString & "TwoTrigger"
                .Size = New System.Drawing.Size(16, 16)
                .TabIndex = 0
            End With
            chkZoneTwoTrigger(n) = Me.chkCheckBox
            Me.pnlDetails.Controls.Add(Me.chkCheckBox)
            AddHandler Me.chkCheckBox.Validated, AddressOf ControlValidated

            'Zone Lockout
            Me.chkCheckBox = New CheckBox
            With Me.chkCheckBox
                .CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
                .Location = New System.Drawing.Point(330, intLineY)
                .Name = "chkZone" & n.ToString & "Lockout"
                .Size = New System.Drawing.Size(16, 16)
                .TabIndex = 0
            End With
            Me.chkZoneLockout(n) = Me.chkCheckBox
            Me.pnlDetails.Controls.Add(Me.chkCheckBox)
            AddHandler Me.chkCheckBox.Validated, AddressOf ControlValidated

            'Zone Exclude
            Me.chkCheckBox = New CheckBox
            With Me.chkCheckBox
                .CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
                .Location = New System.Drawing.Point(350, intLineY)
                .Name = "chkZone" & n.ToString & "Exclude"
                .Size = New System.Drawing.Size(16, 16)
                .TabIndex = 0
            End With
            Me.chkZoneExclude(n) = Me.chkCheckBox
            Me.pnlDetails.Controls.Add(Me.chkCheckBox)
            AddHandler Me.chkCheckBox.Validated, AddressOf ControlValidated

            'No Exit Delay
            Me.chkCheckBox = New CheckBox
            With Me.chkCheckBox
                .CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
                .Location = New System.Drawing.Point(370, intLineY)
                .Name = "chkZone" & n.ToString & "NoExitDelayExclude"
                .Size = New System.Drawing.Size(16, 16)
                .TabIndex = 0
            End With
            Me.chkZoneNoExitDelay(n) = Me.chkCheckBox
            Me.pnlDetails.Controls.Add(Me.chkCheckBox)
            AddHandler Me.chkCheckBox.Validated, AddressOf ControlValidated

            'Zone number, Section B
            Me.lblLabel = New Label
            With Me.lblLabel
                .BackColor = System.Drawing.SystemColors.Control
                .Location = New System.Drawing.Point(400, intLineY)
                .Name = "lblZone" & n.ToString & "B"
                .BorderStyle = BorderStyle.FixedSingle
                .Size = New System.Drawing.Size(32, 20)
                .TabIndex = 0
                .Text = n.ToString
                .TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            End With
            lblZonesB(n) = Me.lblLabel
            Me.pnlDetails.Controls.Add(Me.lblLabel)

            'Operation
            'Area 1
            Me.chkCheckBox = New CheckBox
            With Me.chkCheckBox
                .CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
                .Location = New System.Drawing.Point(450, intLineY)
                .Name = "chkZone" & n.ToString & "Area1"
                .Size = New System.Drawing.Size(16, 16)
                .TabIndex = 0
            End With
            Me.chkZoneArea1(n) = Me.chkCheckBox
            Me.pnlDetails.Controls.Add(Me.chkCheckBox)
            AddHandler Me.chkCheckBox.Validated, AddressOf ControlValidated
            'Area 2
            Me.chkCheckBox = New CheckBox
            With Me.chkCheckBox
                .CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
                .Location = New System.Drawing.Point(470, intLineY)
                .Name = "chkZone" & n.ToString & "Area2"
                .Size = New System.Drawing.Size(16, 16)
                .TabIndex = 0
            End With
            Me.chkZoneArea2(n) = Me.chkCheckBox
            Me.pnlDetails.Controls.Add(Me.chkCheckBox)
            AddHandler Me.chkCheckBox.Validated, AddressOf ControlValidated
            'Area 3
            Me.chkCheckBox = New CheckBox
            With Me.chkCheckBox
                .CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
                .Location = New System.Drawing.Point(490, intLineY)
                .Name = "chkZone" & n.ToString & "Area3"
                .Size = New System.Drawing.Size(16, 16)
                .TabIndex = 0
            End With
            Me.chkZoneArea3(n) = Me.chkCheckBox
            Me.pnlDetails.Controls.Add(Me.chkCheckBox)
            AddHandler Me.chkCheckBox.Validated, AddressOf ControlValidated
            'Monitor 1
            Me.chkCheckBox = New CheckBox
            With Me.chkCheckBox
                .CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
                .Location = New System.Drawing.Point(510, intLineY)
                .Name = "chkZone" & n.ToString & "Monitor1"
                .Size = New System.Drawing.Size(16, 16)
                .TabIndex = 0
            End With
            Me.chkZoneMonitor1(n) = Me.chkCheckBox
            Me.pnlDetails.Controls.Add(Me.chkCheckBox)
            AddHandler Me.chkCheckBox.Validated, AddressOf ControlValidated
            'Monitor 2
            Me.chkCheckBox = New CheckBox
            With Me.chkCheckBox
                .CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
                .Location = New System.Drawing.Point(530, intLineY)
                .Name = "chkZone" & n.ToString & "Monitor2"
                .Size = New System.Drawing.Size(16, 16)
                .TabIndex = 0
            End With
            Me.chkZoneMonitor2(n) = Me.chkCheckBox
            Me.pnlDetails.Controls.Add(Me.chkCheckBox)
            AddHandler Me.chkCheckBox.Validated, AddressOf ControlValidated

            'Zone number, Section C
            Me.lblLabel = New Label
            With Me.lblLabel
                .BackColor = System.Drawing.SystemColors.Control
                .Location = New System.Drawing.Point(560, intLineY)
                .Name = "lblZone" & n.ToString & "C"
                .BorderStyle = BorderStyle.FixedSingle
                .Size = New System.Drawing.Size(32, 20)
                .TabIndex = 0
                .Text = n.ToString
                .TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            End With
            lblZonesC(n) = Me.lblLabel
            Me.pnlDetails.Controls.Add(Me.lblLabel)

            'Output groups
            'Arm / 24 Hour
            Me.txtTextBox = New TextBox
            With Me.txtTextBox
                .BackColor = System.Drawing.Color.White
                .Location = New System.Drawing.Point(620, intLineY)
                ' Two characters are enough for the 0 to 31 range that OutputGroupValidating
                ' enforces.
                .MaxLength = 2
                .Name = "txtZone" & n.ToString & "ArmOutput"
                .Size = New System.Drawing.Size(22, 20)
                .TabIndex = 0
                .Text = ""
                .TextAlign = System.Windows.Forms.HorizontalAlignment.Center
            End With
            Me.txtZoneArmOutput(n) = Me.txtTextBox
            Me.pnlDetails.Controls.Add(Me.txtTextBox)
            ' Add handler, plus validator
            AddHandler Me.txtTextBox.Enter, AddressOf EnterTextBoxToBeValidated
            AddHandler Me.txtTextBox.Validating, AddressOf OutputGroupValidating
            AddHandler Me.txtTextBox.Validated, AddressOf ControlValidated
            'Disarmed
            Me.txtTextBox = New TextBox
            With Me.txtTextBox
                .BackColor = System.Drawing.Color.White
                .Location = New System.Drawing.Point(650, intLineY)
                .MaxLength = 2
                .Name = "txtZone" & n.ToString & "DisarmOutput"
                .Size = New System.Drawing.Size(22, 20)
                .TabIndex = 0
                .Text = ""
                .TextAlign = System.Windows.Forms.HorizontalAlignment.Center
            End With
            Me.txtZoneDisarmOutput(n) = Me.txtTextBox
            Me.pnlDetails.Controls.Add(Me.txtTextBox)
            ' Add handler, plus validator
            AddHandler Me.txtTextBox.Enter, AddressOf EnterTextBoxToBeValidated
            AddHandler Me.txtTextBox.Validating, AddressOf OutputGroupValidating
            AddHandler Me.txtTextBox.Validated, AddressOf ControlValidated
            'Monitor
            Me.txtTextBox = New TextBox
            With Me.txtTextBox
                .BackColor = System.Drawing.Color.White
                .Location = New System.Drawing.Point(680, intLineY)
                .MaxLength = 2
                .Name = "txtZone" & n.ToString & "MonitorOutput"
                .Size = New System.Drawing.Size(22, 20)
                .TabIndex = 0
                .Text = ""
                .TextAlign = System.Windows.Forms.HorizontalAlignment.Center
            End With
            Me.txtZoneMonitorOutput(n) = Me.txtTextBox
            Me.pnlDetails.Controls.Add(Me.txtTextBox)
            ' Add handler, plus validator
            AddHandler Me.txtTextBox.Enter, AddressOf EnterTextBoxToBeValidated
            AddHandler Me.txtTextBox.Validating, AddressOf OutputGroupValidating
            AddHandler Me.txtTextBox.Validated, AddressOf ControlValidated

            'Zone number, Section D
            Me.lblLabel = New Label
            With Me.lblLabel
                .BackColor = System.Drawing.SystemColors.Control
                .Location = New System.Drawing.Point(710, intLineY)
                .Name = "lblZone" & n.ToString & "D"
                .BorderStyle = BorderStyle.FixedSingle
                .Size = New System.Drawing.Size(32, 20)
                .TabIndex = 0
                .Text = n.ToString
                .TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            End With
            lblZonesD(n) = Me.lblLabel
            Me.pnlDetails.Controls.Add(Me.lblLabel)

        Next
        ' Controls were added while layout was suspended; resuming lets the panel lay them out
        ' once.
        Me.pnlDetails.ResumeLayout()
    End Sub

    ''' <summary>
    ''' The order matters: controls must exist before the lists are filled, the lists must hold
    ''' their items before the database values select one, and highlighting runs last on the
    ''' finished controls.
    ''' </summary>
    Private Sub pageD24Zones_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        'Entry Delay and No Exit headings with multiple lines
        CreatePageControls()
        Me.lblZoneEntryDelayType.Text = "P19-23E:" & vbCrLf & "Entry Delay"
        Me.lblZoneNoExitDelay.Text = "P441E:" & vbCrLf & "No Exit Delay"

        ' Must be set before RefreshFormData, which returns without doing anything while this flag
        ' is False.
        Me.blnFormLoaded = True
        FillComboBoxes()
        RefreshFormData()
        CheckChanges()
    End Sub

    ''' <summary>
    ''' Fills the two combo boxes of every zone with fixed lists of ListItemNumeric entries, each
    ''' pairing a display text with the number stored in the database.
    ''' </summary>
    Private Sub FillComboBoxes()
        ' Put values into the comboboxes
        Dim clsEntryDelay(5) As Object
        Dim clsSensitivity(7) As Object
        Dim n As Integer
        clsEntryDelay(0) = New ListItemNumeric("Instant", 0)
        clsEntryDelay(1) = New ListItemNumeric("Entry Delay", 1)
        clsEntryDelay(2) = New ListItemNumeric("Handover", 2)
        clsEntryDelay(3) = New ListItemNumeric("Secondary Delay", 3)
        clsEntryDelay(4) = New ListItemNumeric("Security Delay", 4)
        ' Stored numbers are not list positions: this sixth entry has value 7, and sensitivity
        ' values run 1 to 8 from index 0, so code must read and set the item's Value rather than
        ' SelectedIndex.
        clsEntryDelay(5) = New ListItemNumeric("24 Hour Zone", 7)
        clsSensitivity(0) = New ListItemNumeric("1- Highest", 1)
        clsSensitivity(1) = New ListItemNumeric("2 - Higher", 2)
        clsSensitivity(2) = New ListItemNumeric("3 - Medium High", 3)
        clsSensitivity(3) = New ListItemNumeric("4 - Medium", 4)
        clsSensitivity(4) = New ListItemNumeric("5 - Medium Low", 5)
        clsSensitivity(5) = New ListItemNumeric("6 - Low", 6)
        clsSensitivity(6) = New ListItemNumeric("7 - Lower", 7)
        clsSensitivity(7) = New ListItemNumeric("8 - Lowest", 8)

        For n = 1 To 24
            ' The same item objects are added to all 24 combo boxes; each box keeps its own
            ' selection.
            Me.cboZoneEntryDelayType(n).Items.AddRange(clsEntryDelay)
            Me.cboZoneSensitivityLevel(n).Items.AddRange(clsSensitivity)
        Next
    End Sub

    ''' <summary>
    ''' Reloads every zone's controls from tblD24Zones for the current customer over one open
    ''' connection, running one SELECT per zone. Errors are shown in a message box instead of being
    ''' raised, and the Finally block closes the reader and connection on every path.
    ''' </summary>
    Friend Sub RefreshFormData()
        ' Refresh form from the database

        If Me.blnFormLoaded = True Then
            Dim clsCommand As OleDbCommand = Nothing
            Dim clsReader As OleDbDataReader = Nothing

            ' Connect to the database
            Dim strDatabaseString As String = clsDatabase.ConnectStringBuild()
            Try
                ' Create one command object.
                clsCommand = New OleDbCommand
                clsCommand.Connection = New OleDbConnection(strDatabaseString)
                clsCommand.Connection.Open()
                ' Loop through the records, pulling the required fields and placing
                ' the data into the form.
                Dim i As Integer

                ' One command object is reused: its text and parameters are reset for each zone
                ' number from 1 to 24.
                For i = 1 To 24
                    clsCommand.CommandText = "SELECT * from tblD24Zones WHERE CustomerID = ? AND ZoneNumber = ?"
                    ' OleDb binds ? placeholders by position, not by name, so the parameters must
                    ' be added in the same order as the placeholders: customer first, then zone.
                    clsCommand.Parameters.Clear()
                    clsCommand.Parameters.AddWithValue("@CustomerID", Globals.cCustomer.CustomerID)
                    clsCommand.Parameters.AddWithValue("@ZoneNumber", i)
                    clsReader = clsCommand.ExecuteReader
                    ' If a zone has no row, its controls keep whatever values they held before;
                    ' nothing is cleared.
                    If clsReader.Read Then
                        ' The stored numbers go through FindComboItem and not a direct index,
                        ' because the values differ from the item positions.
                        FindComboItem(Me.cboZoneEntryDelayType(i), CInt(clsReader("ZoneEntryDelayType")))
                        FindComboItem(Me.cboZoneSensitivityLevel(i), CInt(clsReader("ZoneSensitivityLevel")))

                        chkZoneVibrationSensitivity(i).Checked = CBool(clsReader("ZoneVibrationSensitivity"))
                        chkZoneTwoTrigger(i).Checked = CBool(clsReader("ZoneTwoTrigger"))
                        chkZoneLockout(i).Checked = CBool(clsReader("ZoneLockout"))
                        chkZoneExclude(i).Checked = CBool(clsReader("ZoneExclude"))
                        chkZoneNoExitDelay(i).Checked = CBool(clsReader("ZoneNoExitDelay"))

                        chkZoneArea1(i).Checked = CBool(clsReader("ZoneArea1"))
                        chkZoneArea2(i).Checked = CBool(clsReader("ZoneArea2"))
                        chkZoneArea3(i).Checked = CBool(clsReader("ZoneArea3"))
                        chkZoneMonitor1(i).Checked = CBool(clsReader("ZoneMonitor1"))
                        chkZoneMonitor2(i).Checked = CBool(clsReader("ZoneMonitor2"))

                        ' CStr and CBool throw on a DBNull field; the general Catch then reports
                        ' it, and the zones after that one are not loaded.
                        txtZoneArmOutput(i).Text = CStr(clsReader("ZoneArmOutput"))
                        txtZoneDisarmOutput(i).Text = CStr(clsReader("ZoneDisarmOutput"))
                        txtZoneMonitorOutput(i).Text = CStr(clsReader("ZoneMonitorOutput"))

                    End If
                    ' The reader must be closed before the next ExecuteReader on the same
                    ' connection, which cannot have two open readers.
                    clsReader.Close()
                Next
                ' Values put in by code count as unchanged, so the dirty flag is cleared once all
                ' zones have been read.
                blnDataChanged = False
                clsCommand.Connection.Close()
            Catch clsError As System.Data.OleDb.OleDbException
                MsgBox(clsError.Message, MsgBoxStyle.Critical, "SQL Error")
            Catch clsError As Exception
                MsgBox(clsError.Message, MsgBoxStyle.Critical, "General Error")
            Finally
                ' Closing here covers the exception paths; on the normal path the reader and
                ' connection are already closed and closing them again has no effect.
                If clsReader IsNot Nothing Then clsReader.Close()
                If clsCommand IsNot Nothing AndAlso clsCommand.Connection IsNot Nothing Then clsCommand.Connection.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Writes the current control values of all 24 zones back with one UPDATE per zone over a
    ''' single connection. It runs regardless of which fields changed and never inserts rows.
    ''' </summary>
    Private Sub UpdateDatabase()
        Dim clsCommand As OleDbCommand = Nothing
        Dim strSQLString As String

        ' Connect to the database
        Dim strDatabaseString As String = clsDatabase.ConnectStringBuild()
        Try
            ' Create one command object.
            clsCommand = New OleDbCommand
            clsCommand.Connection = New OleDbConnection(strDatabaseString)
            clsCommand.Connection.Open()
            For n As Integer = 1 To 24
                ' Parameters are positional, so the AddWithValue calls below follow this exact
                ' order: the 15 SET columns, then CustomerID, then ZoneNumber.
                strSQLString = "UPDATE tblD24Zones SET " _
                    & "ZoneEntryDelayType = ?, " _
                    & "ZoneSensitivityLevel = ?, " _
                    & "ZoneVibrationSensitivity = ?, " _
                    & "ZoneTwoTrigger = ?, " _
                    & "ZoneLockout = ?, " _
                    & "ZoneExclude = ?, " _
                    & "ZoneNoExitDelay = ?, " _
                    & "ZoneArea1 = ?, " _
                    & "ZoneArea2 = ?, " _
                    & "ZoneArea3 = ?, " _
                    & "ZoneMonitor1 = ?, " _
                    & "ZoneMonitor2 = ?, " _
                    & "ZoneArmOutput = ?, " _
                    & "ZoneDisarmOutput = ?, " _
                    & "ZoneMonitorOutput = ?" _
                    & " WHERE CustomerID = ?" _
                    & " AND ZoneNumber = ?"
                clsCommand.CommandText = strSQLString
                clsCommand.Parameters.Clear()
                ' If a combo box has no selection, SelectedItem is Nothing and reading Value
                ' throws; the general Catch shows the message, and the zones after that one are
                ' not written.
                clsCommand.Parameters.AddWithValue("@ZoneEntryDelayType", DirectCast(cboZoneEntryDelayType(n).SelectedItem, ListItemNumeric).Value)
                clsCommand.Parameters.AddWithValue("@ZoneSensitivityLevel", DirectCast(cboZoneSensitivityLevel(n).SelectedItem, ListItemNumeric).Value)
                clsCommand.Parameters.AddWithValue("@ZoneVibrationSensitivity", chkZoneVibrationSensitivity(n).Checked)
                clsCommand.Parameters.AddWithValue("@ZoneTwoTrigger", chkZoneTwoTrigger(n).Checked)
                clsCommand.Parameters.AddWithValue("@ZoneLockout", chkZoneLockout(n).Checked)
                clsCommand.Parameters.AddWithValue("@ZoneExclude", chkZoneExclude(n).Checked)
                clsCommand.Parameters.AddWithValue("@ZoneNoExitDelay", chkZoneNoExitDelay(n).Checked)
                clsCommand.Parameters.AddWithValue("@ZoneArea1", chkZoneArea1(n).Checked)
                clsCommand.Parameters.AddWithValue("@ZoneArea2", chkZoneArea2(n).Checked)
                clsCommand.Parameters.AddWithValue("@ZoneArea3", chkZoneArea3(n).Checked)
                clsCommand.Parameters.AddWithValue("@ZoneMonitor1", chkZoneMonitor1(n).Checked)
                clsCommand.Parameters.AddWithValue("@ZoneMonitor2", chkZoneMonitor2(n).Checked)
                clsCommand.Parameters.AddWithValue("@ZoneArmOutput", Me.txtZoneArmOutput(n).Text)
                clsCommand.Parameters.AddWithValue("@ZoneDisarmOutput", Me.txtZoneDisarmOutput(n).Text)
                clsCommand.Parameters.AddWithValue("@ZoneMonitorOutput", Me.txtZoneMonitorOutput(n).Text)
                clsCommand.Parameters.AddWithValue("@CustomerID", Globals.cCustomer.CustomerID)
                clsCommand.Parameters.AddWithValue("@ZoneNumber", n)
                ' An update that matches no row, for example when a zone's row does not exist,
                ' returns 0. Each such zone shows its own message and the loop goes on to the next
                ' zone.
                If clsCommand.ExecuteNonQuery <> 1 Then
                    MsgBox("Update Failed.", MsgBoxStyle.Critical, "Update")
                End If
            Next
            clsCommand.Connection.Close()
        Catch clsError As OleDbException
            MsgBox(clsError.Message, MsgBoxStyle.Critical, "SQL Error")
        Catch clsError As Exception
            MsgBox(clsError.Message, MsgBoxStyle.Critical, "General Error")
        Finally
            If clsCommand IsNot Nothing AndAlso clsCommand.Connection IsNot Nothing Then clsCommand.Connection.Close()
        End Try
    End Sub

#End Region
#Region "Change Handling"

    ''' <summary>
    ''' Colours the controls whose options are flagged in CheckData.OptionsChanged. Each option type
    ''' takes a block of 24 consecutive slots starting at its own base index, one slot per zone.
    ''' </summary>
    Private Sub CheckChanges()
        Dim blnChanged() As Boolean = CheckData.OptionsChanged
        For n As Integer = 1 To 24
            ' Slot = base + zone - 1; for example, zone 3's entry delay reads slot 222 + 3 - 1 =
            ' 224, and zone 24 reads 245, the last slot of that block.
            If blnChanged(222 + n - 1) Then Me.cboZoneEntryDelayType(n).BackColor = Color.LightCoral
            If blnChanged(150 + n - 1) Then Me.cboZoneSensitivityLevel(n).BackColor = Color.LightCoral
            If blnChanged(174 + n - 1) Then Me.chkZoneVibrationSensitivity(n).BackColor = Color.Red
            If blnChanged(198 + n - 1) Then Me.chkZoneTwoTrigger(n).BackColor = Color.Red
            If blnChanged(438 + n - 1) Then Me.chkZoneLockout(n).BackColor = Color.Red
            If blnChanged(462 + n - 1) Then Me.chkZoneExclude(n).BackColor = Color.Red
            If blnChanged(414 + n - 1) Then Me.chkZoneNoExitDelay(n).BackColor = Color.Red
            If blnChanged(246 + n - 1) Then Me.chkZoneArea1(n).BackColor = Color.Red
            If blnChanged(270 + n - 1) Then Me.chkZoneArea2(n).BackColor = Color.Red
            If blnChanged(294 + n - 1) Then Me.chkZoneArea3(n).BackColor = Color.Red
            If blnChanged(342 + n - 1) Then Me.chkZoneMonitor1(n).BackColor = Color.Red
            If blnChanged(366 + n - 1) Then Me.chkZoneMonitor2(n).BackColor = Color.Red

            ' Combo boxes and text boxes are marked LightCoral, while check boxes are marked Red.
            If blnChanged(486 + n - 1) Then Me.txtZoneArmOutput(n).BackColor = Color.LightCoral
            If blnChanged(318 + n - 1) Then Me.txtZoneDisarmOutput(n).BackColor = Color.LightCoral
            If blnChanged(390 + n - 1) Then Me.txtZoneMonitorOutput(n).BackColor = Color.LightCoral
        Next
    End Sub

#End Region
#Region "Controls that need special handling"

    ''' <summary>
    ''' Runs on Enter for each output-group text box and records the text before any edit, for use
    ''' in OutputGroupValidating.
    ''' </summary>
    Private Sub EnterTextBoxToBeValidated(ByVal sender As Object, ByVal e As EventArgs)
        ' Get the original content before changes are made
        Me.strOriginalValue = DirectCast(sender, TextBox).Text
    End Sub

    ''' <summary>
    ''' Cancelling the Validating event keeps focus in the box, so the user cannot leave an output
    ''' group outside 0 to 31 until CheckData.ValidateNumber accepts it.
    ''' </summary>
    Private Sub OutputGroupValidating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        ' Validate the data in a numeric control
        ' This only validates controls that have been entered with the Enter sub used to save the original content.
        If CheckData.ValidateNumber(DirectCast(sender, TextBox), 0, 31, "Output Groups are from 1 to 31 or 0 for no output.", Me.strOriginalValue) = False Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Validated only fires after Validating has passed, so a box whose value was rejected does not
    ''' mark the page as changed.
    ''' </summary>
    Private Sub ControlValidated(ByVal sender As Object, ByVal e As EventArgs)
        Me.blnDataChanged = True
    End Sub
#End Region
#Region "Save data"

    ''' <summary>
    ''' Entry point for saving: it forces validation of the control being edited, then writes to the
    ''' database only if something was validated since the last load or save.
    ''' </summary>
    Friend Sub SaveFormData()
        ' Ensure that a control in the form with CausesValidation set to true that has not received a validating event since the last change receives one now. 
        EnsureValidate()

        If Me.blnDataChanged Then
            UpdateDatabase()
        End If
        ' Cleared even if UpdateDatabase reported an error, because that method handles its own
        ' exceptions and returns normally.
        Me.blnDataChanged = False
    End Sub

    ''' <summary>
    ''' Moving focus makes the active control raise Validating and Validated, so an edit still in
    ''' progress is checked and marks the page as changed before saving.
    ''' </summary>
    Private Sub EnsureValidate()
        ' Ensure that a control in the form with CausesValidation set to true that has not received a validating event since the last change receives one now. 
        If Me.ActiveControl IsNot Nothing Then
            ' Two different targets are used because if the first check box already had focus,
            ' focusing it again would not move focus and no validation would happen; the second
            ' call always moves it.
            Me.chkZoneTwoTrigger(1).Focus()
            Me.chkZoneTwoTrigger(2).Focus()
        End If
    End Sub

#End Region
#Region "Panel and scrollbar handling"

    ''' <summary>
    ''' Draws the header's group dividers and the column lines. The x coordinates line up with the
    ''' detail controls created in CreatePageControls, so moving a column there means changing the
    ''' matching coordinate here.
    ''' </summary>
    Private Sub pnlZoneHeader_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlHeader.Paint
        ' Draw lines under headers and groups of headers
        Dim clsGraphics As Graphics = e.Graphics
        ' Created here and disposed at the end; the Pens.Black lines use a shared system pen that
        ' must not be disposed.
        Dim clsPen As Pen = New System.Drawing.Pen(Color.Black, 2)

        ' Divider Lines
        clsGraphics.DrawLine(Pens.Black, 446, 17, 460, 17)
        clsGraphics.DrawLine(Pens.Black, 520, 17, 630, 17)
        clsGraphics.DrawLine(Pens.Black, 710, 17, 744, 17)
        'Verticals
        clsGraphics.DrawLine(Pens.Black, 446, 17, 446, 168)
        clsGraphics.DrawLine(Pens.Black, 616, 17, 616, 168)
        clsGraphics.DrawLine(Pens.Black, 744, 17, 744, 168)
        ' Each thick line runs down the centre of one column: a check box at x 290 that is 16 wide
        ' has its centre at 298, and a 22-wide text box at 620 has its centre at 631. Start
        ' heights step down by 20 so that each line reaches its own staggered heading.
        clsGraphics.DrawLine(clsPen, 298, 46, 298, 168)
        clsGraphics.DrawLine(clsPen, 318, 66, 318, 168)
        clsGraphics.DrawLine(clsPen, 338, 86, 338, 168)
        clsGraphics.DrawLine(clsPen, 358, 106, 358, 168)
        clsGraphics.DrawLine(clsPen, 378, 126, 378, 168)
        clsGraphics.DrawLine(clsPen, 458, 46, 458, 168)
        clsGraphics.DrawLine(clsPen, 478, 66, 478, 168)
        clsGraphics.DrawLine(clsPen, 498, 86, 498, 168)
        clsGraphics.DrawLine(clsPen, 518, 106, 518, 168)
        clsGraphics.DrawLine(clsPen, 538, 126, 538, 168)
        clsGraphics.DrawLine(clsPen, 631, 86, 631, 168)
        clsGraphics.DrawLine(clsPen, 661, 106, 661, 168)
        clsGraphics.DrawLine(clsPen, 691, 126, 691, 168)
        ' Only this pen needs disposing; the Graphics object belongs to the paint event.
        clsPen.Dispose()
    End Sub

    ''' <summary>
    ''' Handles resizing. When the client area is at least the minimum size, the panels fill it and
    ''' the scroll bar is hidden and reset. Otherwise the panels stay at the minimum size and the
    ''' scroll bar moves them.
    ''' </summary>
    Private Sub Form_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        'Form has been resized. Check for the need for scroll bars

        ' Check for the width
        If Me.ClientSize.Width >= Me.intMinimumPanelWidth Then
            Me.HScrollBar1.Visible = False
            Me.HScrollBar1.Value = 0
            Me.pnlHeader.Width = Me.ClientSize.Width
            Me.pnlDetails.Width = Me.ClientSize.Width
            Me.pnlDetails.Left = 0
            Me.pnlHeader.Left = 0
        Else
            Me.HScrollBar1.Visible = True
            Me.pnlDetails.Width = Me.intMinimumPanelWidth
            Me.pnlHeader.Width = Me.intMinimumPanelWidth
            ' The thumb size is the visible fraction of the panel times Maximum: a client width of
            ' 380 against the 760 minimum gives half of Maximum.
            Me.HScrollBar1.LargeChange = CInt(Me.ClientSize.Width / Me.intMinimumPanelWidth * Me.HScrollBar1.Maximum)
            ' After the window grows while it is scrolled, this pulls the panel back so that its
            ' right edge lines up with the client edge, with no empty gap on the right.
            If Me.pnlDetails.Width + Me.pnlDetails.Left < Me.ClientSize.Width Then
                Me.pnlDetails.Left = Me.ClientSize.Width - Me.pnlDetails.Width
                Me.pnlHeader.Left = Me.pnlDetails.Left
            End If
        End If

        ' Check for the height
        If Me.ClientSize.Height - Me.pnlHeader.Height >= Me.intMinimumPanelHeight Then
            Me.VScrollBar1.Visible = False
            Me.VScrollBar1.Value = 0
            Me.pnlDetails.Height = Me.ClientSize.Height - Me.pnlHeader.Height
            Me.pnlDetails.Top = Me.pnlHeader.Height
        Else
            Me.VScrollBar1.Visible = True
            Me.pnlDetails.Height = Me.intMinimumPanelHeight
            ' When the window is shorter than the header, the ratio below would be negative, so a
            ' fixed step of 10 is used instead.
            If Me.ClientSize.Height < Me.pnlHeader.Height Then
                Me.VScrollBar1.LargeChange = 10
            Else
                ' A visible area of 300 below the header against the 600 minimum gives a thumb of
                ' half of Maximum.
                Me.VScrollBar1.LargeChange = CInt((Me.ClientSize.Height - Me.pnlHeader.Height) / Me.intMinimumPanelHeight * Me.VScrollBar1.Maximum)
            End If

            If Me.pnlDetails.Height + Me.pnlDetails.Top < Me.ClientSize.Height Then
                Me.pnlDetails.Top = Me.ClientSize.Height - Me.pnlDetails.Height
            End If
        End If
    End Sub

    ''' <summary>
    ''' Converts the scroll position into a pixel offset across the 760-pixel panel: a NewValue of
    ''' half of Maximum moves both panels 380 pixels left, so the header columns stay over the
    ''' detail columns.
    ''' </summary>
    Private Sub HScrollBar1_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar1.Scroll
        Me.pnlDetails.Left = 0 - CInt(e.NewValue * (Me.intMinimumPanelWidth / Me.HScrollBar1.Maximum))
        Me.pnlHeader.Left = Me.pnlDetails.Left

    End Sub

    ''' <summary>
    ''' Only the detail panel moves vertically; its top is measured from below the header, so the
    ''' header stays fixed while the zone rows scroll under it.
    ''' </summary>
    Private Sub VScrollBar1_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles VScrollBar1.Scroll
        Me.pnlDetails.Top = Me.pnlHeader.Height - CInt(e.NewValue * (Me.intMinimumPanelHeight / Me.VScrollBar1.Maximum))
    End Sub

#End Region

End Class
