' Drives a page of per-zone alarm settings for the current customer, backed by rows in
' tblR8_R16Zones keyed by CustomerID and ZoneNumber. Load picks 8 or 16 zones from the customer's
' product model, then maps the designer controls into 1-based arrays and hides unused rows. It
' also wires each input's Validated event to a shared dirty flag, fills the two combo lists, reads
' the rows into the controls and paints flagged options red. SaveFormData forces the focused
' control to validate, then writes every visible zone back only if the flag is set. Every step
' after the zone count depends on the arrays being filled first.
Option Strict On
Option Explicit On

Partial Public Class PageR8_R16Zones
    Inherits System.Windows.Forms.UserControl
#Region "Form Code"
    ''' <summary>
    ''' Runs once when the page loads. The call order matters: the zone count and the arrays feed
    ''' every later step, and the combos must have items before RefreshFormData selects values in
    ''' them.
    ''' </summary>
    Private Sub PageR8_R16Zones_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' the following needs to be called by the form load event

        If Globals.cCustomer.ProductModel = LorroTix.ProductModels.R16 OrElse Globals.cCustomer.ProductModel = LorroTix.ProductModels.R16CBus Then
            ' R16 and R16CBus get 16 zones and every other model gets 8. This count bounds every
            ' per-zone loop except the one that sets visibility.
            intNumberOfZones = 16
        Else
            intNumberOfZones = 8
        End If
        ' Set before RefreshFormData below, because that method returns at once while this flag is
        ' False. A RefreshFormData call from elsewhere before load therefore reads nothing.
        blnFormLoaded = True
        setControlIndexes()
        setVisableZones()
        setValidatedEventHandler()

        ' Must come before RefreshFormData, otherwise FindComboItem would search empty lists.
        FillComboBoxes()

        RefreshFormData()
        ' Runs after the data is read, so the red highlighting sits on top of the loaded values.
        CheckChanges()
    End Sub

    ' Need to initialise arrays.
    ' this keeps the numbering up to date
    Private Sub setControlIndexes()

        ' Zone n is stored at index n, and index 0 is never assigned. All 16 slots are filled
        ' whatever the model, because setVisableZones walks all 16 to hide the unused ones.
        lblZonesA(1) = lblZone1A
        lblZonesA(2) = lblZone2A
        lblZonesA(3) = lblZone3A
        lblZonesA(4) = lblZone4A
        lblZonesA(5) = lblZone5A
        lblZonesA(6) = lblZone6A
        lblZonesA(7) = lblZone7A
        lblZonesA(8) = lblZone8A
        lblZonesA(9) = lblZone9A
        lblZonesA(10) = lblZone10A
        lblZonesA(11) = lblZone11A
        lblZonesA(12) = lblZone12A
        lblZonesA(13) = lblZone13A
        lblZonesA(14) = lblZone14A
        lblZonesA(15) = lblZone15A
        lblZonesA(16) = lblZone16A

        lblZonesB(1) = lblZone1B
        lblZonesB(2) = lblZone2B
        lblZonesB(3) = lblZone3B
        lblZonesB(4) = lblZone4B
        lblZonesB(5) = lblZone5B
        lblZonesB(6) = lblZone6B
        lblZonesB(7) = lblZone7B
        lblZonesB(8) = lblZone8B
        lblZonesB(9) = lblZone9B
        lblZonesB(10) = lblZone10B
        lblZonesB(11) = lblZone11B
        lblZonesB(12) = lblZone12B
        lblZonesB(13) = lblZone13B
        lblZonesB(14) = lblZone14B
        lblZonesB(15) = lblZone15B
        lblZonesB(16) = lblZone16B

        lblZonesC(1) = lblZone1C
        lblZonesC(2) = lblZone2C
        lblZonesC(3) = lblZone3C
        lblZonesC(4) = lblZone4C
        lblZonesC(5) = lblZone5C
        lblZonesC(6) = lblZone6C
        lblZonesC(7) = lblZone7C
        lblZonesC(8) = lblZone8C
        lblZonesC(9) = lblZone9C
        lblZonesC(10) = lblZone10C
        lblZonesC(11) = lblZone11C
        lblZonesC(12) = lblZone12C
        lblZonesC(13) = lblZone13C
        lblZonesC(14) = lblZone14C
        lblZonesC(15) = lblZone15C
        lblZonesC(16) = lblZone16C


        ' The combo and checkbox arrays below are the only ones read and written by the data
        ' methods; the three label arrays are used only for visibility.
        cboZoneType(1) = cboZone1Type
        cboZoneType(2) = cboZone2Type
        cboZoneType(3) = cboZone3Type
        cboZoneType(4) = cboZone4Type
        cboZoneType(5) = cboZone5Type
        cboZoneType(6) = cboZone6Type
        cboZoneType(7) = cboZone7Type
        cboZoneType(8) = cboZone8Type
        cboZoneType(9) = cboZone9Type
        cboZoneType(10) = cboZone10Type
        cboZoneType(11) = cboZone11Type
        cboZoneType(12) = cboZone12Type
        cboZoneType(13) = cboZone13Type
        cboZoneType(14) = cboZone14Type
        cboZoneType(15) = cboZone15Type
        cboZoneType(16) = cboZone16Type

        cboZoneEntryDelayType(1) = cboZone1EntryDelayType
        cboZoneEntryDelayType(2) = cboZone2EntryDelayType
        cboZoneEntryDelayType(3) = cboZone3EntryDelayType
        cboZoneEntryDelayType(4) = cboZone4EntryDelayType
        cboZoneEntryDelayType(5) = cboZone5EntryDelayType
        cboZoneEntryDelayType(6) = cboZone6EntryDelayType
        cboZoneEntryDelayType(7) = cboZone7EntryDelayType
        cboZoneEntryDelayType(8) = cboZone8EntryDelayType
        cboZoneEntryDelayType(9) = cboZone9EntryDelayType
        cboZoneEntryDelayType(10) = cboZone10EntryDelayType
        cboZoneEntryDelayType(11) = cboZone11EntryDelayType
        cboZoneEntryDelayType(12) = cboZone12EntryDelayType
        cboZoneEntryDelayType(13) = cboZone13EntryDelayType
        cboZoneEntryDelayType(14) = cboZone14EntryDelayType
        cboZoneEntryDelayType(15) = cboZone15EntryDelayType
        cboZoneEntryDelayType(16) = cboZone16EntryDelayType

        chkZoneLockout(1) = chkZone1Lockout
        chkZoneLockout(2) = chkZone2Lockout
        chkZoneLockout(3) = chkZone3Lockout
        chkZoneLockout(4) = chkZone4Lockout
        chkZoneLockout(5) = chkZone5Lockout
        chkZoneLockout(6) = chkZone6Lockout
        chkZoneLockout(7) = chkZone7Lockout
        chkZoneLockout(8) = chkZone8Lockout
        chkZoneLockout(9) = chkZone9Lockout
        chkZoneLockout(10) = chkZone10Lockout
        chkZoneLockout(11) = chkZone11Lockout
        chkZoneLockout(12) = chkZone12Lockout
        chkZoneLockout(13) = chkZone13Lockout
        chkZoneLockout(14) = chkZone14Lockout
        chkZoneLockout(15) = chkZone15Lockout
        chkZoneLockout(16) = chkZone16Lockout

        chkZoneOperateMonitor(1) = chkZone1OperateMonitor
        chkZoneOperateMonitor(2) = chkZone2OperateMonitor
        chkZoneOperateMonitor(3) = chkZone3OperateMonitor
        chkZoneOperateMonitor(4) = chkZone4OperateMonitor
        chkZoneOperateMonitor(5) = chkZone5OperateMonitor
        chkZoneOperateMonitor(6) = chkZone6OperateMonitor
        chkZoneOperateMonitor(7) = chkZone7OperateMonitor
        chkZoneOperateMonitor(8) = chkZone8OperateMonitor
        chkZoneOperateMonitor(9) = chkZone9OperateMonitor
        chkZoneOperateMonitor(10) = chkZone10OperateMonitor
        chkZoneOperateMonitor(11) = chkZone11OperateMonitor
        chkZoneOperateMonitor(12) = chkZone12OperateMonitor
        chkZoneOperateMonitor(13) = chkZone13OperateMonitor
        chkZoneOperateMonitor(14) = chkZone14OperateMonitor
        chkZoneOperateMonitor(15) = chkZone15OperateMonitor
        chkZoneOperateMonitor(16) = chkZone16OperateMonitor

        chkZoneOperate24Hours(1) = chkZone1Operate24Hours
        chkZoneOperate24Hours(2) = chkZone2Operate24Hours
        chkZoneOperate24Hours(3) = chkZone3Operate24Hours
        chkZoneOperate24Hours(4) = chkZone4Operate24Hours
        chkZoneOperate24Hours(5) = chkZone5Operate24Hours
        chkZoneOperate24Hours(6) = chkZone6Operate24Hours
        chkZoneOperate24Hours(7) = chkZone7Operate24Hours
        chkZoneOperate24Hours(8) = chkZone8Operate24Hours
        chkZoneOperate24Hours(9) = chkZone9Operate24Hours
        chkZoneOperate24Hours(10) = chkZone10Operate24Hours
        chkZoneOperate24Hours(11) = chkZone11Operate24Hours
        chkZoneOperate24Hours(12) = chkZone12Operate24Hours
        chkZoneOperate24Hours(13) = chkZone13Operate24Hours
        chkZoneOperate24Hours(14) = chkZone14Operate24Hours
        chkZoneOperate24Hours(15) = chkZone15Operate24Hours
        chkZoneOperate24Hours(16) = chkZone16Operate24Hours

        chkZoneOperateDay(1) = chkZone1OperateDay
        chkZoneOperateDay(2) = chkZone2OperateDay
        chkZoneOperateDay(3) = chkZone3OperateDay
        chkZoneOperateDay(4) = chkZone4OperateDay
        chkZoneOperateDay(5) = chkZone5OperateDay
        chkZoneOperateDay(6) = chkZone6OperateDay
        chkZoneOperateDay(7) = chkZone7OperateDay
        chkZoneOperateDay(8) = chkZone8OperateDay
        chkZoneOperateDay(9) = chkZone9OperateDay
        chkZoneOperateDay(10) = chkZone10OperateDay
        chkZoneOperateDay(11) = chkZone11OperateDay
        chkZoneOperateDay(12) = chkZone12OperateDay
        chkZoneOperateDay(13) = chkZone13OperateDay
        chkZoneOperateDay(14) = chkZone14OperateDay
        chkZoneOperateDay(15) = chkZone15OperateDay
        chkZoneOperateDay(16) = chkZone16OperateDay

        chkZoneReportAlarm(1) = chkZone1ReportAlarm
        chkZoneReportAlarm(2) = chkZone2ReportAlarm
        chkZoneReportAlarm(3) = chkZone3ReportAlarm
        chkZoneReportAlarm(4) = chkZone4ReportAlarm
        chkZoneReportAlarm(5) = chkZone5ReportAlarm
        chkZoneReportAlarm(6) = chkZone6ReportAlarm
        chkZoneReportAlarm(7) = chkZone7ReportAlarm
        chkZoneReportAlarm(8) = chkZone8ReportAlarm
        chkZoneReportAlarm(9) = chkZone9ReportAlarm
        chkZoneReportAlarm(10) = chkZone10ReportAlarm
        chkZoneReportAlarm(11) = chkZone11ReportAlarm
        chkZoneReportAlarm(12) = chkZone12ReportAlarm
        chkZoneReportAlarm(13) = chkZone13ReportAlarm
        chkZoneReportAlarm(14) = chkZone14ReportAlarm
        chkZoneReportAlarm(15) = chkZone15ReportAlarm
        chkZoneReportAlarm(16) = chkZone16ReportAlarm


        chkZoneReportRestore(1) = chkZone1ReportRestore
        chkZoneReportRestore(2) = chkZone2ReportRestore
        chkZoneReportRestore(3) = chkZone3ReportRestore
        chkZoneReportRestore(4) = chkZone4ReportRestore
        chkZoneReportRestore(5) = chkZone5ReportRestore
        chkZoneReportRestore(6) = chkZone6ReportRestore
        chkZoneReportRestore(7) = chkZone7ReportRestore
        chkZoneReportRestore(8) = chkZone8ReportRestore
        chkZoneReportRestore(9) = chkZone9ReportRestore
        chkZoneReportRestore(10) = chkZone10ReportRestore
        chkZoneReportRestore(11) = chkZone11ReportRestore
        chkZoneReportRestore(12) = chkZone12ReportRestore
        chkZoneReportRestore(13) = chkZone13ReportRestore
        chkZoneReportRestore(14) = chkZone14ReportRestore
        chkZoneReportRestore(15) = chkZone15ReportRestore
        chkZoneReportRestore(16) = chkZone16ReportRestore


        chkZoneReportMultiple(1) = chkZone1ReportMultiple
        chkZoneReportMultiple(2) = chkZone2ReportMultiple
        chkZoneReportMultiple(3) = chkZone3ReportMultiple
        chkZoneReportMultiple(4) = chkZone4ReportMultiple
        chkZoneReportMultiple(5) = chkZone5ReportMultiple
        chkZoneReportMultiple(6) = chkZone6ReportMultiple
        chkZoneReportMultiple(7) = chkZone7ReportMultiple
        chkZoneReportMultiple(8) = chkZone8ReportMultiple
        chkZoneReportMultiple(9) = chkZone9ReportMultiple
        chkZoneReportMultiple(10) = chkZone10ReportMultiple
        chkZoneReportMultiple(11) = chkZone11ReportMultiple
        chkZoneReportMultiple(12) = chkZone12ReportMultiple
        chkZoneReportMultiple(13) = chkZone13ReportMultiple
        chkZoneReportMultiple(14) = chkZone14ReportMultiple
        chkZoneReportMultiple(15) = chkZone15ReportMultiple
        chkZoneReportMultiple(16) = chkZone16ReportMultiple

    End Sub

    ''' <summary>
    ''' Entry point for saving the page. The database is touched only when some wired control has
    ''' raised Validated since the last refresh or save.
    ''' </summary>
    Friend Sub SaveFormData()
        ' Pushes focus off the current control so its Validated event fires now. Without this, an
        ' edit in the focused control would not set blnDataChanged and would be skipped.
        EnsureValidate()

        'If User Changed Data
        If blnDataChanged Then
            ' Writes all visible zones, not just the edited one, because the flag does not record
            ' which control changed.
            UpdateDatabase()
        End If

        'Set Changed Flag to False
        blnDataChanged = False

    End Sub

    ' this makes sure any visible changes are validated (saved if changed) before the zone is changed
    Private Sub EnsureValidate()
        ' must do something to drop focus from current control
        If Not Me.ActiveControl Is Nothing Then
            ' Two focus moves make sure focus really leaves whatever was active. If Monitor was
            ' focused, the first call does nothing and the second moves away; if Lockout was
            ' focused, the first call moves away. Focus ends on zone 1's Lockout box.
            chkZone1OperateMonitor.Focus()
            chkZone1Lockout.Focus()
        End If
    End Sub

    ' This adds filling the comboboxes to the form load event.
    Private Sub FillComboBoxes()
        ' Upper bound 2 gives three entries, indexes 0 to 2.
        Dim zoneType(2) As Object
        Dim zoneEntryDelayType(2) As Object

        ' The number is the code stored in and compared against the ZoneType column. The codes
        ' offered are 0, 1 and 3, so 2 has no list entry.
        zoneType(0) = New ListItemNumeric(LocRM.GetString("Unprogrammed"), 0)
        zoneType(1) = New ListItemNumeric(LocRM.GetString("RadioPIR"), 1)
        zoneType(2) = New ListItemNumeric(LocRM.GetString("RadioReedSwitch"), 3)

        ' Entry delay codes are 0, 1 and 2, matching the ZoneEntryDelayType column.
        zoneEntryDelayType(0) = New ListItemNumeric(LocRM.GetString("Instant"), 0)
        zoneEntryDelayType(1) = New ListItemNumeric(LocRM.GetString("EntryDelay"), 1)
        zoneEntryDelayType(2) = New ListItemNumeric(LocRM.GetString("Handover"), 2)

        ' add list items to combo boxes
        For i As Integer = 1 To intNumberOfZones
            ' The same item objects are added to every zone's combo. Only visible zones get items,
            ' so hidden combos stay empty.
            cboZoneType(i).Items.AddRange(zoneType)
            cboZoneEntryDelayType(i).Items.AddRange(zoneEntryDelayType)
        Next


    End Sub

    ' this sets the controls so that only the "visible zones" are visible
    Private Sub setVisableZones()
        ' Loops to 16, not intNumberOfZones, so on an 8-zone model rows 9 to 16 are hidden. The
        ' labels are toggled here too, so they need their array slots filled.
        For i As Integer = 1 To 16
            Dim flgVisible As Boolean
            If i <= intNumberOfZones Then
                flgVisible = True
            Else
                flgVisible = False
            End If
            lblZonesA(i).Visible = flgVisible
            lblZonesB(i).Visible = flgVisible
            lblZonesC(i).Visible = flgVisible
            cboZoneType(i).Visible = flgVisible
            cboZoneEntryDelayType(i).Visible = flgVisible
            chkZoneLockout(i).Visible = flgVisible
            chkZoneOperateMonitor(i).Visible = flgVisible
            chkZoneOperate24Hours(i).Visible = flgVisible
            chkZoneOperateDay(i).Visible = flgVisible
            chkZoneReportAlarm(i).Visible = flgVisible
            chkZoneReportRestore(i).Visible = flgVisible
            chkZoneReportMultiple(i).Visible = flgVisible
        Next

    End Sub

    ' this sets the ControlValidated sub to handle the validated event for all the input controls
    Private Sub setValidatedEventHandler()
        ' Only visible zones are wired, so hidden controls can never set the dirty flag.
        For i As Integer = 1 To intNumberOfZones
            AddHandler cboZoneType(i).Validated, AddressOf ControlValidated
            AddHandler cboZoneEntryDelayType(i).Validated, AddressOf ControlValidated
            AddHandler chkZoneLockout(i).Validated, AddressOf ControlValidated
            AddHandler chkZoneOperateMonitor(i).Validated, AddressOf ControlValidated
            AddHandler chkZoneOperate24Hours(i).Validated, AddressOf ControlValidated
            AddHandler chkZoneOperateDay(i).Validated, AddressOf ControlValidated
            AddHandler chkZoneReportAlarm(i).Validated, AddressOf ControlValidated
            AddHandler chkZoneReportRestore(i).Validated, AddressOf ControlValidated
            AddHandler chkZoneReportMultiple(i).Validated, AddressOf ControlValidated
        Next
    End Sub

    ''' <summary>
    ''' Shared handler for all wired inputs. The sender is ignored, and Validated fires whenever
    ''' focus leaves one of these controls, so just tabbing through one marks the page as changed.
    ''' </summary>
    Private Sub ControlValidated(ByVal sender As Object, ByVal e As System.EventArgs)
        'The user changed something on the page
        'Set the Data Changed flag to True
        blnDataChanged = True

    End Sub


    ''' <summary>
    ''' Loads every visible zone's row for the current customer into its controls and then clears
    ''' the dirty flag. Setting controls in code raises no Validated event, so the load itself does
    ''' not mark the page changed.
    ''' </summary>
    Public Sub RefreshFormData()
        ' Guards against calls before load has filled the arrays and the zone count.
        If blnFormLoaded = False Then Exit Sub

        Dim SQL As String
        ' Initialised to Nothing so the Finally block can tell whether creation got that far.
        Dim cmR8_R16Zones As OleDb.OleDbCommand = Nothing
        Dim drR8_R16Zones As OleDb.OleDbDataReader = Nothing
        Dim connectstring As String = clsDatabase.ConnectStringBuild()
        Dim intZoneType As Integer

        Try

            cmR8_R16Zones = New OleDb.OleDbCommand
            cmR8_R16Zones.Connection = New OleDb.OleDbConnection(connectstring)
            ' One connection is opened and reused for every zone's query.
            cmR8_R16Zones.Connection.Open()

            'Read the data into the controls
            'Read All Zone details into controls
            For indexZone As Integer = 1 To intNumberOfZones
                ' OleDb binds ? placeholders by position, not by name, so the two AddWithValue
                ' calls must stay in this order.
                SQL = "SELECT * from tblR8_R16Zones WHERE CustomerID = ? AND ZoneNumber = ?"
                cmR8_R16Zones.CommandText = SQL
                cmR8_R16Zones.Parameters.Clear()
                cmR8_R16Zones.Parameters.AddWithValue("@CustomerID", Globals.cCustomer.CustomerID)
                cmR8_R16Zones.Parameters.AddWithValue("@ZoneNumber", indexZone)
                ' Only one open reader per connection is allowed here, which is why it is closed
                ' at the end of each pass before the next ExecuteReader.
                drR8_R16Zones = cmR8_R16Zones.ExecuteReader
                ' If no row exists for a zone, that zone's controls keep whatever they already
                ' showed.
                If drR8_R16Zones.Read Then
                    ' A DBNull type or entry delay type reads as 0, so the loop goes on to later
                    ' zones. CBool throws on a DBNull field, which ends the loop, so later zones
                    ' keep whatever the controls held before.
                    intZoneType = CInt(Val(drR8_R16Zones!ZoneType.ToString))
                    'filter sensor type
                    FindComboItem(cboZoneType(indexZone), intZoneType)
                    ' A zone whose stored type is 0 is shown disabled, so its type cannot be
                    ' changed from this page. Any other stored code re-enables the combo.
                    If intZoneType = 0 Then
                        cboZoneType(indexZone).Enabled = False
                    Else
                        cboZoneType(indexZone).Enabled = True
                    End If
                    FindComboItem(cboZoneEntryDelayType(indexZone), CInt(Val(drR8_R16Zones!ZoneEntryDelayType.ToString)))
                    chkZoneLockout(indexZone).Checked = CBool(drR8_R16Zones!ZoneLockout)
                    chkZoneOperateMonitor(indexZone).Checked = CBool(drR8_R16Zones!ZoneOperateMonitor)
                    chkZoneOperate24Hours(indexZone).Checked = CBool(drR8_R16Zones!ZoneOperate24Hours)
                    chkZoneOperateDay(indexZone).Checked = CBool(drR8_R16Zones!ZoneOperateDay)
                    chkZoneReportAlarm(indexZone).Checked = CBool(drR8_R16Zones!ZoneReportAlarm)
                    chkZoneReportRestore(indexZone).Checked = CBool(drR8_R16Zones!ZoneReportRestore)
                    chkZoneReportMultiple(indexZone).Checked = CBool(drR8_R16Zones!ZoneReportMultiple)
                End If
                ' Closing inside the loop is needed before the next query; the Finally close
                ' afterwards still runs and closes it again.
                drR8_R16Zones.Close()
            Next

            cmR8_R16Zones.Connection.Close()

        Catch SQLexc As OleDb.OleDbException
            ' Errors are only reported in a message box. Execution then continues and the dirty
            ' flag is still cleared.
            MsgBox(SQLexc.Message, MsgBoxStyle.Critical, "SQL Error")
        Catch Exc As Exception
            MsgBox(Exc.Message, MsgBoxStyle.Critical, "General Error")
        Finally
            ' Also covers an exception mid-loop, when the reader or connection may still be open.
            If drR8_R16Zones IsNot Nothing Then drR8_R16Zones.Close()
            If cmR8_R16Zones IsNot Nothing AndAlso cmR8_R16Zones.Connection IsNot Nothing Then cmR8_R16Zones.Connection.Close()
        End Try

        ' Reset the Changed data flag
        blnDataChanged = False

    End Sub


    ''' <summary>
    ''' Writes one UPDATE per visible zone over a single connection. The values come straight from
    ''' the controls, whether or not the zone was edited.
    ''' </summary>
    Private Sub UpdateDatabase()
        Dim cmR8Zones As OleDb.OleDbCommand = Nothing
        Dim connectstring As String = clsDatabase.ConnectStringBuild()
        Dim dataupdate As String

        Try

            cmR8Zones = New OleDb.OleDbCommand
            cmR8Zones.Connection = New OleDb.OleDbConnection(connectstring)
            cmR8Zones.Connection.Open()

            ' Example for a zone whose type combo has no selection: the text becomes "UPDATE
            ' tblR8_R16Zones SET ZoneEntryDelayType = ?, ZoneLockout = ?, ..." and the command
            ' gets 10 parameters instead of 11.
            For i As Integer = 1 To intNumberOfZones

                ' A combo with no selection has no ? mark and no parameter, so its column keeps
                ' the stored value.
                dataupdate = "UPDATE tblR8_R16Zones SET " _
                 & If(cboZoneType(i).SelectedItem Is Nothing, "", "ZoneType = ?, ") _
                 & If(cboZoneEntryDelayType(i).SelectedItem Is Nothing, "", "ZoneEntryDelayType = ?, ") _
                 & "ZoneLockout = ?" _
                 & ", ZoneOperateMonitor = ?" _
                 & ", ZoneOperate24Hours = ?" _
                 & ", ZoneOperateDay = ?" _
                 & ", ZoneReportAlarm = ?" _
                 & ", ZoneReportRestore = ?" _
                 & ", ZoneReportMultiple = ?" _
                 & " WHERE CustomerID = ? AND " _
                 & "ZoneNumber = ?"


                ' The command text is rebuilt and the parameters are cleared for every zone,
                ' because the placeholder count can differ from zone to zone.
                cmR8Zones.CommandText = dataupdate
                cmR8Zones.Parameters.Clear()
                ' Parameters are added in exactly the order of the ? marks above. The two optional
                ' ones are added under the same SelectedItem tests that decided whether their
                ' placeholders exist.
                If cboZoneType(i).SelectedItem IsNot Nothing Then cmR8Zones.Parameters.AddWithValue("@ZoneType", CType(cboZoneType(i).SelectedItem, ListItemNumeric).Value)
                ' The selected item must be a ListItemNumeric, which holds because FillComboBoxes
                ' adds only that type.
                If cboZoneEntryDelayType(i).SelectedItem IsNot Nothing Then cmR8Zones.Parameters.AddWithValue("@ZoneEntryDelayType", CType(cboZoneEntryDelayType(i).SelectedItem, ListItemNumeric).Value)
                cmR8Zones.Parameters.AddWithValue("@ZoneLockout", chkZoneLockout(i).Checked)
                cmR8Zones.Parameters.AddWithValue("@ZoneOperateMonitor", chkZoneOperateMonitor(i).Checked)
                cmR8Zones.Parameters.AddWithValue("@ZoneOperate24Hours", chkZoneOperate24Hours(i).Checked)
                cmR8Zones.Parameters.AddWithValue("@ZoneOperateDay", chkZoneOperateDay(i).Checked)
                cmR8Zones.Parameters.AddWithValue("@ZoneReportAlarm", chkZoneReportAlarm(i).Checked)
                cmR8Zones.Parameters.AddWithValue("@ZoneReportRestore", chkZoneReportRestore(i).Checked)
                cmR8Zones.Parameters.AddWithValue("@ZoneReportMultiple", chkZoneReportMultiple(i).Checked)
                ' Binds to the last two ? marks, the WHERE clause.
                cmR8Zones.Parameters.AddWithValue("@CustomerID", Globals.cCustomer.CustomerID)
                cmR8Zones.Parameters.AddWithValue("@ZoneNumber", i)
                'execute the update
                If cmR8Zones.ExecuteNonQuery <> 1 Then
                    ' Shown when the zone's row is missing (0 rows) or the key matches more than
                    ' one row. The loop still goes on to the remaining zones.
                    MsgBox("Update Failed.", MsgBoxStyle.Critical, "Update")
                End If

            Next

            ' The Finally block closes the connection again, which also covers an exception
            ' part-way through the zones.
            cmR8Zones.Connection.Close()

        Catch SQLexc As OleDb.OleDbException
            ' An OleDb error stops the remaining zones. SaveFormData still clears blnDataChanged
            ' afterwards.
            MsgBox(SQLexc.Message, MsgBoxStyle.Critical, "SQL Error")
        Catch Exc As Exception
            MsgBox(Exc.Message, MsgBoxStyle.Critical, "General Error")
        Finally
            If cmR8Zones IsNot Nothing AndAlso cmR8Zones.Connection IsNot Nothing Then cmR8Zones.Connection.Close()
        End Try

    End Sub


    ''' <summary>
    ''' Paints in red each visible control whose option is flagged in the shared OptionsChanged
    ''' array. Colours are only set here, never reset.
    ''' </summary>
    Private Sub CheckChanges()
        ' Each option takes a block of 16 consecutive entries, one per zone, with blocks starting
        ' at 123, 139, 155 and on up to 251. The highest index read is 251 + 16 - 1 = 266.
        Dim booData As Boolean() = CheckData.OptionsChanged

        For i As Integer = 1 To intNumberOfZones
            ' Index is block start plus zone minus 1. For example, zone 3's entry delay flag is
            ' 139 + 3 - 1 = 141. The combos change ForeColor while the checkboxes change
            ' BackColor.
            If booData(123 + i - 1) Then ' Zone Type
                cboZoneType(i).ForeColor = Drawing.Color.Red
            End If
            If booData(139 + i - 1) Then ' Zone Entry Delay Type
                cboZoneEntryDelayType(i).ForeColor = Drawing.Color.Red
            End If
            If booData(155 + i - 1) Then ' Zone  Lockout
                chkZoneLockout(i).BackColor = Drawing.Color.Red
            End If
            If booData(171 + i - 1) Then ' Zone operate monitor
                chkZoneOperateMonitor(i).BackColor = Drawing.Color.Red
            End If
            If booData(187 + i - 1) Then ' Zone Operate 24 hours
                chkZoneOperate24Hours(i).BackColor = Drawing.Color.Red
            End If
            If booData(203 + i - 1) Then ' Zone Operate Day
                chkZoneOperateDay(i).BackColor = Drawing.Color.Red
            End If
            If booData(219 + i - 1) Then ' Zone Report Alarm
                chkZoneReportAlarm(i).BackColor = Drawing.Color.Red
            End If
            If booData(235 + i - 1) Then ' Zone Report Restore
                chkZoneReportRestore(i).BackColor = Drawing.Color.Red
            End If
            If booData(251 + i - 1) Then ' Zone Report Multiple
                chkZoneReportMultiple(i).BackColor = Drawing.Color.Red
            End If
        Next

    End Sub


#End Region

End Class
