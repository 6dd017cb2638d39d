''' <summary>
''' Windows Forms page that shows a stored panel status snapshot for the current customer and lets
''' the user build a keypad command sequence. At construction it sizes and places one label per zone
''' in thirteen status rows across two tab pages. On Load it adapts captions and visibility to
''' cCustomer.ProductModel and cCustomer.Version, then fills everything from the database through
''' RefreshFormData, which unpacks integer bitmask columns bit by bit into label styling. Keypad
''' buttons append codes to a shared Collection, merging or cycling repeated presses;
''' DisplayKeypadString renders that buffer and getKeypadString returns it as bytes. The two events
''' pass the status request and the send request to the listener as a clsCustomer.TalleLixFunctions
''' value.
''' </summary>
Public Class pageD8_D16RemoteControl
    ''' <summary>
    ''' Set only by the Load handler. RefreshFormData returns without touching the database until it
    ''' is True, so calls made before the page is shown do nothing.
    ''' </summary>
    Private blnFormLoaded As Boolean
    Private bytKeypadString(0) As Byte
    ''' <summary>
    ''' Keypad buffer of Integer button codes in press order. As a VB Collection it is 1-based, so
    ''' Item(Count) is the most recent press. btnKeypad_Click, btnDelete_Click, btnClear_Click,
    ''' DisplayKeypadString and getKeypadString all share it.
    ''' </summary>
    Private oKeypadString As New Collection
    ''' <summary>
    ''' Either 8 or 16, fixed in CreatePageControls. Every zone loop and the upper bound of each
    ''' zone label array depend on it.
    ''' </summary>
    Private intNumberOfZones As Integer
    ''' <summary>
    ''' Each zone label array is indexed directly by zone number 1..intNumberOfZones, and slot 0
    ''' stays empty.
    ''' </summary>
    Friend lblZoneInputUnsealedZones() As Label
    Friend lblZoneRadioUnsealedZones() As Label
    Friend lblZoneCBusUnsealedZones() As Label
    Friend lblZoneInDelayZones() As Label
    Friend lblZoneInDoubleTriggerZones() As Label
    Friend lblZoneInAlarmZones() As Label
    Friend lblZoneExcludedZones() As Label
    Friend lblZoneAutoExcludedZones() As Label
    Friend lblZoneSupervisionFailPendingZones() As Label
    Friend lblZoneSupervisionFailZones() As Label
    Friend lblZoneDoorsOpenZones() As Label
    Friend lblZoneDetectorLowBatteryZones() As Label
    Friend lblZoneDetectorTamperZones() As Label
    ''' <summary>
    ''' Scratch reference reused while building labels; after construction it just points at the
    ''' last label created.
    ''' </summary>
    Friend lblLabel As Label

    ''' <summary>
    ''' Raised with the clicked button as sender; the listener decides how the status is fetched.
    ''' </summary>
    Public Event RequestPanelStatus(ByVal sender As Object, ByVal TalleLixFunction As clsCustomer.TalleLixFunctions)
    ''' <summary>
    ''' Raised only when the keypad buffer holds at least one code.
    ''' </summary>
    Public Event SendKeypadString(ByVal sender As Object, ByVal TalleLixFunction As clsCustomer.TalleLixFunctions)

    ''' <summary>
    ''' These are the codes stored in the keypad buffer and read from each button's Tag.
    ''' btnKeypad_Click relies on Arm, ArmArea1 and ArmArea2 being consecutive (16..18). It also
    ''' relies on Monitor being the lowest of the command keys, since its Select Case treats every
    ''' code from 27 up alike.
    ''' </summary>
    Public Enum D8KeypadButtons
        Key_0 = 0 'Keypad Key 0
        Key_1 ' 1
        Key_2 ' 2
        Key_3 ' 3
        Key_4 ' 4
        Key_5 ' 5
        Key_6 ' 6
        Key_7 ' 7
        Key_8 ' 8
        Key_9 ' 9
        Arm = 16
        ArmArea1 ' = 17
        ArmArea2 ' = 18
        Monitor = 27
        Enter = 28
        Exclude = 29
        Memory = 30
        Fire = 31
        Medical = 32
        Panic = 33
        Program = 34
    End Enum

    ''' <summary>
    ''' CreatePageControls must follow InitializeComponent because it adds labels into tpZones1 and
    ''' tpZones2, which the designer code creates.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()


        ' Add any initialization after the InitializeComponent() call.
        CreatePageControls()

    End Sub
    Private Sub CreatePageControls()

        ' D8Version4 has 8 zones; every other model gets 16.
        If cCustomer.ProductModel = LorroTix.ProductModels.D8Version4 Then
            intNumberOfZones = 8
        Else
            intNumberOfZones = 16
        End If
        ' ReDim with an upper bound of intNumberOfZones gives intNumberOfZones+1 slots, so zone
        ' numbers index the arrays directly.
        ReDim lblZoneInputUnsealedZones(intNumberOfZones)
        ReDim lblZoneRadioUnsealedZones(intNumberOfZones)
        ReDim lblZoneCBusUnsealedZones(intNumberOfZones)
        ReDim lblZoneInDelayZones(intNumberOfZones)
        ReDim lblZoneInDoubleTriggerZones(intNumberOfZones)
        ReDim lblZoneInAlarmZones(intNumberOfZones)
        ReDim lblZoneExcludedZones(intNumberOfZones)
        ReDim lblZoneAutoExcludedZones(intNumberOfZones)
        ReDim lblZoneSupervisionFailPendingZones(intNumberOfZones)
        ReDim lblZoneSupervisionFailZones(intNumberOfZones)
        ReDim lblZoneDoorsOpenZones(intNumberOfZones)
        ReDim lblZoneDetectorLowBatteryZones(intNumberOfZones)
        ReDim lblZoneDetectorTamperZones(intNumberOfZones)


        Dim i As Integer, y As Integer, x As Integer
        Dim intOffset As Integer = 0
        ' Layout is suspended while up to 208 labels (13 rows by 16 zones) are added, then resumed
        ' once at the end.
        SuspendLayout()

        For i = 1 To intNumberOfZones
            ' Once set at zone 9, the offset stays 19 for zones 9..16; with 8 zones it stays 0.
            If i = 9 Then
                intOffset = 19
            End If
            ' Example: zone 2 gives x = 1*38+175 = 213 and y = 10. Zone 10 gives x = (10-9)*38+175
            ' = 213 and y = 10+19 = 29, so zone 10 sits just under zone 2.
            If i <= 8 Then
                x = (i - 1) * 38 + 175
            Else
                x = (i - 9) * 38 + 175
            End If
            y = 10 + intOffset
            lblLabel = New Label
            lblLabel.Location = New Point(x, y)
            lblLabel.Name = "lblZoneInputUnsealedZone" & i.ToString
            lblLabel.Size = New Size(24, 18)
            lblLabel.TabIndex = 0
            lblLabel.Text = i.ToString
            lblLabel.TextAlign = ContentAlignment.MiddleCenter
            lblZoneInputUnsealedZones(i) = lblLabel
            tpZones1.Controls.Add(lblLabel)
            ' Moves to the next row down on the same tab page. Eight rows go on tpZones1, the last
            ' at y = 10+7*42 = 304 for zones 1..8.
            y = y + 42
            lblLabel = New Label
            lblLabel.Location = New Point(x, y)
            lblLabel.Name = "lblZoneRadioUnsealedZone" & i.ToString
            lblLabel.Size = New Size(24, 18)
            lblLabel.TabIndex = 0
            lblLabel.Text = i.ToString
            lblLabel.TextAlign = ContentAlignment.MiddleCenter
            lblZoneRadioUnsealedZones(i) = lblLabel
            tpZones1.Controls.Add(lblLabel)
            y = y + 42
            lblLabel = New Label
            lblLabel.Location = New Point(x, y)
            lblLabel.Name = "lblZoneCBusUnsealedZone" & i.ToString
            lblLabel.Size = New Size(24, 18)
            lblLabel.TabIndex = 0
            lblLabel.Text = i.ToString
            lblLabel.TextAlign = ContentAlignment.MiddleCenter
            lblZoneCBusUnsealedZones(i) = lblLabel
            tpZones1.Controls.Add(lblLabel)
            y = y + 42
            lblLabel = New Label
            lblLabel.Location = New Point(x, y)
            lblLabel.Name = "lblZoneInDelayZone" & i.ToString
            lblLabel.Size = New Size(24, 18)
            lblLabel.TabIndex = 0
            lblLabel.Text = i.ToString
            lblLabel.TextAlign = ContentAlignment.MiddleCenter
            lblZoneInDelayZones(i) = lblLabel
            tpZones1.Controls.Add(lblLabel)
            y = y + 42
            lblLabel = New Label
            lblLabel.Location = New Point(x, y)
            lblLabel.Name = "lblZoneInDoubleTriggerZone" & i.ToString
            lblLabel.Size = New Size(24, 18)
            lblLabel.TabIndex = 0
            lblLabel.Text = i.ToString
            lblLabel.TextAlign = ContentAlignment.MiddleCenter
            lblZoneInDoubleTriggerZones(i) = lblLabel
            tpZones1.Controls.Add(lblLabel)
            y = y + 42
            lblLabel = New Label
            lblLabel.Location = New Point(x, y)
            lblLabel.Name = "lblZoneInAlarmZone" & i.ToString
            lblLabel.Size = New Size(24, 18)
            lblLabel.TabIndex = 0
            lblLabel.Text = i.ToString
            lblLabel.TextAlign = ContentAlignment.MiddleCenter
            lblZoneInAlarmZones(i) = lblLabel
            tpZones1.Controls.Add(lblLabel)
            y = y + 42
            lblLabel = New Label
            lblLabel.Location = New Point(x, y)
            lblLabel.Name = "lblZoneExcludedZone" & i.ToString
            lblLabel.Size = New Size(24, 18)
            lblLabel.TabIndex = 0
            lblLabel.Text = i.ToString
            lblLabel.TextAlign = ContentAlignment.MiddleCenter
            lblZoneExcludedZones(i) = lblLabel
            tpZones1.Controls.Add(lblLabel)
            y = y + 42
            lblLabel = New Label
            lblLabel.Location = New Point(x, y)
            lblLabel.Name = "lblZoneAutoExcludedZone" & i.ToString
            lblLabel.Size = New Size(24, 18)
            lblLabel.TabIndex = 0
            lblLabel.Text = i.ToString
            lblLabel.TextAlign = ContentAlignment.MiddleCenter
            lblZoneAutoExcludedZones(i) = lblLabel
            tpZones1.Controls.Add(lblLabel)
            ' The row position restarts for the five rows on tpZones2, keeping the same 19 px
            ' offset for zones 9..16.
            y = 10 + intOffset
            lblLabel = New Label
            lblLabel.Location = New Point(x, y)
            lblLabel.Name = "lblZoneSupervisionFailPendingZone" & i.ToString
            lblLabel.Size = New Size(24, 18)
            lblLabel.TabIndex = 0
            lblLabel.Text = i.ToString
            lblLabel.TextAlign = ContentAlignment.MiddleCenter
            lblZoneSupervisionFailPendingZones(i) = lblLabel
            tpZones2.Controls.Add(lblLabel)
            y = y + 42
            lblLabel = New Label
            lblLabel.Location = New Point(x, y)
            lblLabel.Name = "lblZoneSupervisionFailZone" & i.ToString
            lblLabel.Size = New Size(24, 18)
            lblLabel.TabIndex = 0
            lblLabel.Text = i.ToString
            lblLabel.TextAlign = ContentAlignment.MiddleCenter
            lblZoneSupervisionFailZones(i) = lblLabel
            tpZones2.Controls.Add(lblLabel)
            y = y + 42
            lblLabel = New Label
            lblLabel.Location = New Point(x, y)
            lblLabel.Name = "lblZoneDoorsOpenZone" & i.ToString
            lblLabel.Size = New Size(24, 18)
            lblLabel.TabIndex = 0
            lblLabel.Text = i.ToString
            lblLabel.TextAlign = ContentAlignment.MiddleCenter
            lblZoneDoorsOpenZones(i) = lblLabel
            tpZones2.Controls.Add(lblLabel)
            y = y + 42
            lblLabel = New Label
            lblLabel.Location = New Point(x, y)
            lblLabel.Name = "lblZoneDetectorLowBatteryZone" & i.ToString
            lblLabel.Size = New Size(24, 18)
            lblLabel.TabIndex = 0
            lblLabel.Text = i.ToString
            lblLabel.TextAlign = ContentAlignment.MiddleCenter
            lblZoneDetectorLowBatteryZones(i) = lblLabel
            tpZones2.Controls.Add(lblLabel)
            y = y + 42
            lblLabel = New Label
            lblLabel.Location = New Point(x, y)
            lblLabel.Name = "lblZoneDetectorTamperZone" & i.ToString
            lblLabel.Size = New Size(24, 18)
            lblLabel.TabIndex = 0
            lblLabel.Text = i.ToString
            lblLabel.TextAlign = ContentAlignment.MiddleCenter
            lblZoneDetectorTamperZones(i) = lblLabel
            tpZones2.Controls.Add(lblLabel)
        Next
        ResumeLayout()
    End Sub
    ''' <summary>
    ''' The page itself reads nothing from the panel here; it only raises RequestPanelStatus for the
    ''' listener.
    ''' </summary>
    Private Sub btnLoadStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadStatus.Click
        'Load the status of the panel.
        RaiseEvent RequestPanelStatus(sender, clsCustomer.TalleLixFunctions.ReceiveStatusFromProduct)
    End Sub
    ''' <summary>
    ''' Order matters: the flag is set before RefreshFormData at the end, so that call actually
    ''' loads data.
    ''' </summary>
    Private Sub pageD8_D16RemoteControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        blnFormLoaded = True

        'Level the customer labels as necessary
        'CBus Fail Alarm for D8
        If cCustomer.ProductModel <> LorroTix.ProductModels.D16xCBus Then
            ' For any model other than D16xCBus, the CBus row and the CBus fail alarm are hidden,
            ' including each per-zone CBus label.
            lblMiscAlarmCBusFail.Visible = False
            lblZoneCBusUnsealed.Visible = False
            For intZoneCounter As Integer = 1 To intNumberOfZones
                lblZoneCBusUnsealedZones(intZoneCounter).Visible = False
            Next
            ' Aux outputs 5..8 are shown only from version 80. This matches RefreshFormData, which
            ' reads AuxOutputs only from that version.
            If cCustomer.Version >= 80 Then
                lblOutputAux5.Visible = True
                lblOutputAux6.Visible = True
                lblOutputAux7.Visible = True
                lblOutputAux8.Visible = True
            Else
                lblOutputAux5.Visible = False
                lblOutputAux6.Visible = False
                lblOutputAux7.Visible = False
                lblOutputAux8.Visible = False
            End If
            ' From version 60 the Monitor captions switch to the Home wording. ButtonString
            ' applies the same model and version test for the keypad display.
            If cCustomer.Version >= 60 Then
                'Zenritro Twelve - D8 only
                lblArmingMonitorArmed.Text = My.Resources.pageD8_D16RemoteControlText.HomeArmed
                lblOutputSirenSoftMonitor.Text = My.Resources.pageD8_D16RemoteControlText.SirenSoftHome
                btnMonitor.Text = My.Resources.pageD8_D16RemoteControlText.HOME
            Else

                lblArmingMonitorArmed.Text = My.Resources.pageD8_D16RemoteControlText.MONITORArmed
                lblOutputSirenSoftMonitor.Text = My.Resources.pageD8_D16RemoteControlText.SirenSoftMonitor
                btnMonitor.Text = My.Resources.pageD8_D16RemoteControlText.MONITOR
            End If
            'There are some labels that change depending on the language selected.
            'Monitor (D8) / Home (D8-Twelve)
        Else
            ' D16xCBus always keeps the Monitor wording and hides Aux 5..8, whatever the version.
            lblArmingMonitorArmed.Text = My.Resources.pageD8_D16RemoteControlText.MONITORArmed
            lblOutputSirenSoftMonitor.Text = My.Resources.pageD8_D16RemoteControlText.SirenSoftMonitor
            btnMonitor.Text = My.Resources.pageD8_D16RemoteControlText.MONITOR
            lblOutputAux5.Visible = False
            lblOutputAux6.Visible = False
            lblOutputAux7.Visible = False
            lblOutputAux8.Visible = False
        End If

        RefreshFormData()
    End Sub
    ''' <summary>
    ''' Reads the first row of tblD8_D16PanelStatus for cCustomer.CustomerID and maps each bitmask
    ''' column onto labels. It is public so it can be called again to repaint. If no row exists,
    ''' every label keeps its previous state.
    ''' </summary>
    Public Sub RefreshFormData()

        Dim OleDBcmd As OleDb.OleDbCommand = Nothing
        Dim OleDBDAReader As OleDb.OleDbDataReader = Nothing
        Dim strConnect As String

        If blnFormLoaded Then
            strConnect = clsDatabase.ConnectStringBuild
            Try   'to disable all possible runtime erros.
                OleDBcmd = New OleDb.OleDbCommand
                OleDBcmd.Connection = New OleDb.OleDbConnection(strConnect)
                OleDBcmd.Connection.Open()

                With OleDBcmd
                    ' OLE DB uses positional ? markers, so the parameter name is ignored and only
                    ' the order of added parameters counts.
                    .CommandText = "SELECT * from tblD8_D16PanelStatus WHERE CustomerID = ?"
                    .Parameters.AddWithValue("@CustomerID", cCustomer.CustomerID)
                    OleDBDAReader = .ExecuteReader()
                    If OleDBDAReader.Read Then
                        lblStatusTime.Text = My.Resources.pageD8_D16RemoteControlText.StatusTime & ": " & OleDBDAReader("StatusTime").ToString
                        ' Each zone column is a bitmask with bit 0 for zone 1. SetZoneStatus reads
                        ' only the low intNumberOfZones bits, so higher bits are ignored on 8-zone
                        ' models.
                        SetZoneStatus(lblZoneInputUnsealedZones, OleDBDAReader("ZoneInputUnsealed"))
                        SetZoneStatus(lblZoneRadioUnsealedZones, OleDBDAReader("ZoneRadioUnsealed"))
                        SetZoneStatus(lblZoneCBusUnsealedZones, OleDBDAReader("ZoneCBusUnsealed"))
                        SetZoneStatus(lblZoneInDelayZones, OleDBDAReader("ZoneInDelay"))
                        SetZoneStatus(lblZoneInDoubleTriggerZones, OleDBDAReader("ZoneInDoubleTrigger"))
                        SetZoneStatus(lblZoneInAlarmZones, OleDBDAReader("ZoneInAlarm"))
                        SetZoneStatus(lblZoneExcludedZones, OleDBDAReader("ZoneExcluded"))
                        SetZoneStatus(lblZoneAutoExcludedZones, OleDBDAReader("ZoneAutoExcluded"))
                        SetZoneStatus(lblZoneSupervisionFailPendingZones, OleDBDAReader("ZoneSupervisionFailPending"))
                        SetZoneStatus(lblZoneSupervisionFailZones, OleDBDAReader("ZoneSupervisionFail"))
                        SetZoneStatus(lblZoneDoorsOpenZones, OleDBDAReader("ZoneDoorsOpen"))
                        SetZoneStatus(lblZoneDetectorLowBatteryZones, OleDBDAReader("ZoneDetectorLowBattery"))
                        SetZoneStatus(lblZoneDetectorTamperZones, OleDBDAReader("ZoneDetectorTamper"))
                        Dim intByteString As Integer
                        ' Arming bits 0..10 map, in order, to the eleven arming labels. For
                        ' example, a value of 5 lights only Area 1 Armed and Area 1 Fully Armed.
                        intByteString = OleDBDAReader("Arming")
                        SetStatus(lblArmingArea1Armed, (intByteString And 1) <> 0)
                        SetStatus(lblArmingArea2Armed, (intByteString And 2) <> 0)
                        SetStatus(lblArmingArea1FullyArmed, (intByteString And 4) <> 0)
                        SetStatus(lblArmingArea2FullyArmed, (intByteString And 8) <> 0)
                        SetStatus(lblArmingMonitorArmed, (intByteString And 16) <> 0)
                        SetStatus(lblArmingDayModeArmed, (intByteString And 32) <> 0)
                        SetStatus(lblArmingEntryDelay1On, (intByteString And 64) <> 0)
                        SetStatus(lblArmingEntryDelay2On, (intByteString And 128) <> 0)
                        SetStatus(lblArmingManualExcludeMode, (intByteString And 256) <> 0)
                        SetStatus(lblArmingMemoryMode, (intByteString And 512) <> 0)
                        SetStatus(lblArmingDayZoneSelect, (intByteString And 1024) <> 0)
                        ' MiscellaneousAlarms uses bits 0..12. Bit 4096 is the CBus fail flag,
                        ' whose label Load hides on models other than D16xCBus.
                        intByteString = OleDBDAReader("MiscellaneousAlarms")
                        SetStatus(lblMiscAlarmDuress, (intByteString And 1) <> 0)
                        SetStatus(lblMiscAlarmPanic, (intByteString And 2) <> 0)
                        SetStatus(lblMiscAlarmMedical, (intByteString And 4) <> 0)
                        SetStatus(lblMiscAlarmFire, (intByteString And 8) <> 0)
                        SetStatus(lblMiscAlarmInstalEnd, (intByteString And 16) <> 0)
                        SetStatus(lblMiscAlarmExternalTamper, (intByteString And 32) <> 0)
                        SetStatus(lblMiscAlarmPanelTamper, (intByteString And 64) <> 0)
                        SetStatus(lblMiscAlarmKeypadTamper, (intByteString And 128) <> 0)
                        SetStatus(lblMiscAlarmRadioKeyPanic, (intByteString And 256) <> 0)
                        SetStatus(lblMiscAlarmRadioKeyBatteryLow, (intByteString And 512) <> 0)
                        SetStatus(lblMiscAlarmPanelBatteryLow, (intByteString And 1024) <> 0)
                        SetStatus(lblMiscAlarmMainsFail, (intByteString And 2048) <> 0)
                        SetStatus(lblMiscAlarmCBusFail, (intByteString And 4096) <> 0)
                        ' In Outputs, bits 0..7 and 12..15 are read for every version. Bits 8..11
                        ' feed Aux1..Aux4 only below version 80.
                        intByteString = OleDBDAReader("Outputs")
                        SetStatus(lblOutputSirenLoud, (intByteString And 1) <> 0)
                        SetStatus(lblOutputSirenSoft, (intByteString And 2) <> 0)
                        SetStatus(lblOutputSirenSoftMonitor, (intByteString And 4) <> 0)
                        SetStatus(lblOutputSirenFire, (intByteString And 8) <> 0)
                        SetStatus(lblOutputStrobe, (intByteString And 16) <> 0)
                        SetStatus(lblOutputReset, (intByteString And 32) <> 0)
                        SetStatus(lblOutputSonalert, (intByteString And 64) <> 0)
                        SetStatus(lblOutputKeypadDisplayEnable, (intByteString And 128) <> 0)
                        If cCustomer.Version < 80 Then
                            SetStatus(lblOutputAux1, (intByteString And 256) <> 0)
                            SetStatus(lblOutputAux2, (intByteString And 512) <> 0)
                            SetStatus(lblOutputAux3, (intByteString And 1024) <> 0)
                            SetStatus(lblOutputAux4, (intByteString And 2048) <> 0)
                        End If
                        SetStatus(lblOutputMonitorOut, (intByteString And 4096) <> 0)
                        SetStatus(lblOutputPowerFail, (intByteString And 8192) <> 0)
                        SetStatus(lblOutputPanelBatteryFail, (intByteString And 16384) <> 0)
                        SetStatus(lblOutputTamperXpand, (intByteString And 32768) <> 0)
                        ' From version 80, Aux1..Aux8 come from bits 0..7 of AuxOutputs instead,
                        ' so Aux1..Aux4 are never written twice in one refresh.
                        If cCustomer.Version >= 80 Then
                            intByteString = OleDBDAReader("AuxOutputs")
                            SetStatus(lblOutputAux1, (intByteString And 1) <> 0)
                            SetStatus(lblOutputAux2, (intByteString And 2) <> 0)
                            SetStatus(lblOutputAux3, (intByteString And 4) <> 0)
                            SetStatus(lblOutputAux4, (intByteString And 8) <> 0)
                            SetStatus(lblOutputAux5, (intByteString And 16) <> 0)
                            SetStatus(lblOutputAux6, (intByteString And 32) <> 0)
                            SetStatus(lblOutputAux7, (intByteString And 64) <> 0)
                            SetStatus(lblOutputAux8, (intByteString And 128) <> 0)
                        End If
                    End If
                    ' This closes both objects on success. The Finally block closes them again,
                    ' which ADO.NET allows for readers and connections.
                    OleDBDAReader.Close()
                    OleDBcmd.Connection.Close()
                End With

            Catch ex As OleDb.OleDbException
                ' Errors are shown in a message box and not rethrown. The page stays open with
                ' whatever labels were set before the failure.
                MsgBox(ex.Message, CType(MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle), "SQL Error")
            Catch ex As Exception
                MsgBox(ex.Message, CType(MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle), "General Error")

            Finally
                ' Also runs after an exception part-way through the read, so the connection is
                ' released either way.
                If OleDBDAReader IsNot Nothing Then OleDBDAReader.Close()
                If OleDBcmd IsNot Nothing AndAlso OleDBcmd.Connection IsNot Nothing Then OleDBcmd.Connection.Close()
            End Try
        End If
    End Sub
    ''' <summary>
    ''' An on flag gets red text and a border; an off flag clears both and disables the label.
    ''' </summary>
    Private Sub SetStatus(ByVal StatusLabel As Label, ByVal StatusValue As Boolean)
        If StatusValue Then
            StatusLabel.ForeColor = System.Drawing.Color.Red
            StatusLabel.BorderStyle = BorderStyle.FixedSingle
            StatusLabel.Enabled = True
        Else
            ' ResetForeColor returns the label to its inherited color rather than to a fixed one.
            StatusLabel.ResetForeColor()
            StatusLabel.BorderStyle = BorderStyle.None
            StatusLabel.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Walks zones 1..intNumberOfZones and tests bit (zone-1) of intValue. Example: intValue = 5
    ''' (binary 101) lights zones 1 and 3 and greys the rest. In VB, 2 ^ n yields a Double, hence
    ''' the CInt before the And.
    ''' </summary>
    Private Sub SetZoneStatus(ByVal ZoneStatusArray() As Label, ByVal intValue As Integer)
        Dim intZoneCounter As Integer

        For intZoneCounter = 1 To intNumberOfZones
            SetStatusGraphic(ZoneStatusArray(intZoneCounter), (intValue And CInt(2 ^ (intZoneCounter - 1))) <> 0)
        Next
    End Sub
    ''' <summary>
    ''' Zone cells use a red or grey dot image rather than text color, and Enabled tracks the state
    ''' as in SetStatus.
    ''' </summary>
    Private Sub SetStatusGraphic(ByVal StatusLabel As Label, ByVal StatusValue As Boolean)
        If StatusValue Then
            StatusLabel.Image = My.Resources.DotRedLight16
            StatusLabel.Enabled = True
        Else
            StatusLabel.Image = My.Resources.DotGrey16
            StatusLabel.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Returns the low 16 bits of StatusData as 0/1 characters, bit 0 first, separated by single
    ''' spaces. For example, 5 gives "1 0 1 0 ..." with 16 digits and 15 spaces, because the loop
    ''' exits after the 16th digit and before adding a separator.
    ''' </summary>
    Private Function CreateStatusString(ByVal StatusData As Integer) As String
        Dim intStatusValue As Integer = 1
        Dim strStatusString As String = ""

        Do
            ' An Integer used as a condition is True when it is nonzero, so this tests the single
            ' bit held in intStatusValue.
            If intStatusValue And StatusData Then
                strStatusString = strStatusString & "1"
            Else
                strStatusString = strStatusString & "0"
            End If
            intStatusValue = intStatusValue * 2
            If intStatusValue >= 2 ^ 16 Then
                Exit Do
            End If
            strStatusString = strStatusString & " "
        Loop
        Return strStatusString

    End Function

    ''' <summary>
    ''' With an empty buffer, nothing is raised.
    ''' </summary>
    Private Sub btnSendCommand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendCommand.Click
        If oKeypadString.Count > 0 Then
            RaiseEvent SendKeypadString(sender, clsCustomer.TalleLixFunctions.SendKeypadStringToProduct)
        End If
    End Sub

    ''' <summary>
    ''' Copies the buffer into a 0-based byte array, so Item(n+1) lands at index n. An empty buffer
    ''' yields a zero-length array. CByte throws for values above 255, which no code in
    ''' D8KeypadButtons reaches.
    ''' </summary>
    Public Function getKeypadString() As Byte()
        Dim intCounter As Integer
        Dim bytTempBytes(oKeypadString.Count - 1) As Byte

        For intCounter = 0 To oKeypadString.Count - 1
            bytTempBytes(intCounter) = CByte(oKeypadString.Item(intCounter + 1))
        Next

        Return bytTempBytes

    End Function
    ''' <summary>
    ''' Each button's Tag must hold a D8KeypadButtons value. The pressed code is appended unless a
    ''' merging rule applies, and those rules apply only when the buffer already has a code.
    ''' </summary>
    Private Sub btnKeypad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArm.Click, btnMonitor.Click, btnFire.Click, btnMedical.Click, btnPanic.Click, btnMemory.Click, btn0.Click, btnProgram.Click, btn1.Click, btn2.Click, btn3.Click, btn4.Click, btn5.Click, btn6.Click, btn7.Click, btn8.Click, btn9.Click, btnEnter.Click, btnExclude.Click
        Dim intButtonCode As Integer, blnAddDataChar As Boolean = False
        intButtonCode = CInt(CType(sender, Button).Tag)
        'manage interdependencies.
        If oKeypadString.Count > 0 Then
            Dim intDataType As Integer
            ' intDataType is the most recent code in the buffer, which decides how the new press
            ' is merged.
            intDataType = oKeypadString.Item(oKeypadString.Count)
            Select Case intButtonCode
                ' A repeated Arm replaces the previous Arm-family code: Arm (16) becomes ArmArea1
                ' (17), and ArmArea1 becomes ArmArea2 (18). ArmArea2 falls back to Arm because
                ' intButtonCode stays at 16. An Arm press after any other code is simply appended.
                Case D8KeypadButtons.Arm
                    'Repeated ARM cycles through ARM / ARM AREA1 / ARM AREA2
                    If intDataType >= D8KeypadButtons.Arm AndAlso intDataType <= D8KeypadButtons.ArmArea2 Then
                        If intDataType < D8KeypadButtons.ArmArea2 Then
                            intButtonCode = intDataType + 1
                        End If
                        oKeypadString.Remove(oKeypadString.Count)
                    End If
                    blnAddDataChar = True
                ' A code of ArmArea2 on a non-empty buffer adds nothing; on an empty buffer it is
                ' added by the outer Else branch.
                Case D8KeypadButtons.ArmArea2
                ' Command keys from Monitor up are never appended twice in a row. Pressing MONITOR
                ' twice leaves a single MONITOR, while MONITOR then FIRE keeps both.
                Case Is >= D8KeypadButtons.Monitor
                    'Check if the same Disarm/Monitor as the last one
                    If intButtonCode <> intDataType Then
                        blnAddDataChar = True
                    End If
                ' Digits, and any other code below 27 except 16 and 18, are always appended; 17
                ' arriving directly lands here too.
                Case Else   'Key_0 - Key_9
                    blnAddDataChar = True
            End Select
        Else 'no data in string yet.
            ' The first press is always stored, even ArmArea2 or a command key.
            blnAddDataChar = True
        End If
        'Add to data string

        If blnAddDataChar Then
            oKeypadString.Add(intButtonCode)
        End If

        Call DisplayKeypadString()

    End Sub
    ''' <summary>
    ''' Removes only the newest code, then redraws the text box.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If oKeypadString.Count > 0 Then
            oKeypadString.Remove(oKeypadString.Count)
            Call DisplayKeypadString()
        End If
    End Sub
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        oKeypadString.Clear()
        Call DisplayKeypadString()
    End Sub
    ''' <summary>
    ''' Concatenates captions with no separator, so the codes Arm, 1, 2, Enter display as "ARM12E".
    ''' </summary>
    Private Sub DisplayKeypadString()
        Dim strDisplayString As String = "", intButtonCode As Integer

        For Each intButtonCode In oKeypadString
            strDisplayString = strDisplayString & ButtonString(intButtonCode)
        Next

        txtKeypadString.Text = strDisplayString

    End Sub
    ''' <summary>
    ''' Returns the caption for one code. Any code not listed yields an empty string and so adds
    ''' nothing to the display.
    ''' </summary>
    Private Function ButtonString(ByVal intButtonCode As Integer) As String

        Select Case intButtonCode
            Case D8KeypadButtons.Key_0
                Return "0"
            Case D8KeypadButtons.Key_1
                Return "1"
            Case D8KeypadButtons.Key_2
                Return "2"
            Case D8KeypadButtons.Key_3
                Return "3"
            Case D8KeypadButtons.Key_4
                Return "4"
            Case D8KeypadButtons.Key_5
                Return "5"
            Case D8KeypadButtons.Key_6
                Return "6"
            Case D8KeypadButtons.Key_7
                Return "7"
            Case D8KeypadButtons.Key_8
                Return "8"
            Case D8KeypadButtons.Key_9
                Return "9"
            Case D8KeypadButtons.Arm
                Return "ARM"
            Case D8KeypadButtons.ArmArea1
                Return "ARM AREA1 "
            Case D8KeypadButtons.ArmArea2
                Return "ARM AREA2 "
            ' Uses the same model and version test as the Load handler, so the typed string
            ' matches the button caption.
            Case D8KeypadButtons.Monitor
                ' Version 6 and above. Home instead of Monitor for D8 only.
                If cCustomer.ProductModel <> LorroTix.ProductModels.D16xCBus Then
                    If cCustomer.Version >= 60 Then
                        Return "HOME"
                    Else
                        Return "MONITOR"
                    End If
                Else
                    Return "MONITOR"
                End If
            Case D8KeypadButtons.Enter
                Return "E"
            Case D8KeypadButtons.Exclude
                Return "EXCLUDE"
            Case D8KeypadButtons.Memory
                Return "MEMORY"
            Case D8KeypadButtons.Fire
                Return "FIRE"
            Case D8KeypadButtons.Medical
                Return "MEDICAL"
            Case D8KeypadButtons.Panic
                Return "PANIC"
            Case D8KeypadButtons.Program
                Return "P"
        End Select
        Return ""
    End Function

End Class
