''' <summary>
''' Builds a grid of per-zone combo boxes and check boxes at run time, fills it from the current
''' customer's rows in tblD8_D16Zones, and writes it back as one UPDATE per zone. Load calls
''' CreatePageControls, FillComboBoxes and RefreshFormData once, in that order, because each later
''' step indexes the control arrays and the zone count that CreatePageControls sets up. Every
''' Validated event sets a shared dirty flag, and SaveFormData checks that flag before it lets
''' UpdateDatabase run. CheckRules keeps the 24-hour option exclusive of the other operate options,
''' and CheckChanges colours each control whose flag in CheckData.OptionsChanged is set. The
''' customer's Version and ProductModel decide which optional controls exist, and each method
''' repeats those same tests before it touches them.
''' </summary>
Public Class pageD8_D16Zones3

#Region " Class Level Declarations "

    Private Const PageTable As String = "tblD8_D16Zones" ' updates are done in Columns not Rows
    ''' <summary>
    ''' ControlValidated sets this when any zone control passes validation. SaveFormData reads it to
    ''' decide whether UpdateDatabase runs and then clears it, so a single edit rewrites every zone.
    ''' </summary>
    Private blnDataChanged As Boolean
    ''' <summary>
    ''' Guards Load so the controls are built and filled only once. RefreshFormData also exits while
    ''' this is False, which is why Load sets it before calling RefreshFormData.
    ''' </summary>
    Private blnFormDataLoaded As Boolean
    ''' <summary>
    ''' This is set in CreatePageControls: D16 gets 16 zones and every other model gets 8, as the
    ''' product class makes the zone rows.
    ''' </summary>
    Private intNumberOfZones As Integer ' 8 or 16
    ''' <summary>
    ''' Holds each zone's ZoneIdCode as read by RefreshFormData, indexed from 1 to the zone count,
    ''' with slot 0 unused. Load sizes it only after CreatePageControls has set intNumberOfZones.
    ''' </summary>
    Private strZoneIdCode() As String ' array
    ''' <summary>
    ''' Starts False, so the CheckedChanged events raised while RefreshFormData ticks boxes do not
    ''' run CheckRules. RefreshFormData sets it True at its end, and CheckRules clears it briefly
    ''' while it changes boxes itself.
    ''' </summary>
    Dim blnCheckRules As Boolean

#Region " Page Global Variables "

    ''' <summary>
    ''' CreatePageControls sizes each control array from 0 to intNumberOfZones and fills it from
    ''' index 1, so element 0 is always Nothing. Arrays whose controls are created only for some
    ''' versions or zones keep Nothing in those slots.
    ''' </summary>
    Friend lblZonesA() As Label

    Friend lblZonesOperation() As Label
    Friend lblZonesOutput() As Label
    Friend lblZonesReport() As Label

    Friend lblZonesE() As Label
    Friend lblZonesXType() As Label
    Friend cboZoneType() As ComboBox

    Friend lblZonesXVibrationSensitivityValue() As Label
    Friend cboZoneVibrationSensitivityValue() As ComboBox

    Friend lblZonesXEntryDelayType() As Label
    Friend cboZoneEntryDelayType() As ComboBox

    Friend chkZoneTwoTrigger() As CheckBox
    Friend chkZoneLockout() As CheckBox

    Friend chkZoneOperateArea1() As CheckBox
    Friend chkZoneOperateArea2() As CheckBox
    Friend chkZoneOperateMonitor() As CheckBox
    Friend chkZoneOperate24Hours() As CheckBox
    Friend chkZoneOperateDay() As CheckBox

    Friend chkZoneOutputReset() As CheckBox
    Friend chkZoneOutputStrobe() As CheckBox
    Friend chkZoneOutputSonalert() As CheckBox
    Friend chkZoneOutputSiren() As CheckBox
    Friend chkZoneOutputAuxilary1() As CheckBox
    Friend chkZoneOutputAuxilary2() As CheckBox

    Friend chkZoneReportSupervisory() As CheckBox
    Friend chkZoneReportAlarm() As CheckBox
    Friend chkZoneReportRestore() As CheckBox
    Friend chkZoneReportMultiple() As CheckBox
    Friend chkZoneReportToClient2() As CheckBox
    Friend chkZoneReportAlarmSMS() As CheckBox
    Friend chkZoneReportRestoreSMS() As CheckBox

    Friend chkZoneNoMemoryWarning() As CheckBox
    Friend chkZoneXpandFollower() As CheckBox
    Friend chkZoneXpandLatch() As CheckBox
    Friend chkZoneInputEnable() As CheckBox

    ''' <summary>
    ''' Scratch references reused for each new control while the grid is built; events are wired
    ''' with AddHandler on the array elements. CheckRules also reuses chkCheckBox to hold its
    ''' sender.
    ''' </summary>
    Friend lblLabel As Label
    Friend WithEvents cboComboBox As ComboBox
    Friend WithEvents chkCheckBox As CheckBox

#End Region

#End Region

#Region " Form Load "

    ''' <summary>
    ''' On the first run this handler builds and loads the page; on every run it sets the monitor
    ''' caption and the change colours.
    ''' </summary>
    Private Sub pageD8_D16Zones3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles MyBase.Load

        ' Later Load events skip the build, fill and load, so each instance creates its controls
        ' and reads the database only once.
        If blnFormDataLoaded = False Then
            blnFormDataLoaded = True
            CreatePageControls()
            ' Sized here rather than with the other arrays because intNumberOfZones is only known
            ' after CreatePageControls. Sized before that call, it would get a zone count of 0,
            ' that is one slot, and RefreshFormData would run past its end.
            ReDim strZoneIdCode(intNumberOfZones)
            FillComboBoxes()
            RefreshFormData()
        End If

        ' Version is read once and used for the caption choice below.
        Dim intVersion As Integer = Globals.cCustomer.Version

        Me.SuspendLayout()
        ' For any model other than D16xCBus, a Version of 60 or more shows the home-mode caption;
        ' for example, 60 gives HomeMode and 59 gives Monitor. D16xCBus always shows the monitor
        ' caption.
        If Globals.cCustomer.ProductModel <> LorroTix.ProductModels.D16xCBus Then
            If intVersion >= 60 Then
                lblZoneOperateMonitor.Text = My.Resources.pageD8_D16Zones2Text.P51EHomeMode
            Else
                lblZoneOperateMonitor.Text = My.Resources.pageD8_D16Zones2Text.P51EMonitor
            End If
        Else
            lblZoneOperateMonitor.Text = My.Resources.pageD8_D16Zones2Text.P51EMonitor
        End If
        Me.ResumeLayout()

        ' Colours changed options after the controls exist. CheckChanges only sets colours and
        ' never resets one, so a highlighted control stays highlighted on later loads.
        CheckChanges()

    End Sub

#End Region

#Region " Methods "

    ''' <summary>
    ''' Creates the labels, combo boxes and check boxes for every zone, stores each in its array and
    ''' hooks Validated to ControlValidated so that edits set the dirty flag. In the three combo
    ''' columns, zones 1 to 8 stack vertically and zones 9 to 16 form a second column 180 pixels to
    ''' the right. The check-box rows lay the zones out horizontally, 20 pixels apart. Controls that
    ''' only some versions have are created only when the Version and model tests pass, and
    ''' RefreshFormData, UpdateDatabase and CheckChanges use those same tests.
    ''' </summary>
    Private Sub CreatePageControls()

        Dim i, x, y As Integer

        ' Only the exact D16 model is tested, so D16xCBus takes the 8-zone branch.
        If Globals.cCustomer.ProductModel <> LorroTix.ProductModels.D16 Then
            intNumberOfZones = 8
        Else
            intNumberOfZones = 16
        End If

        ' An upper bound of intNumberOfZones gives intNumberOfZones + 1 slots, so zones can be
        ' addressed by their number starting at 1.
        ReDim lblZonesOperation(intNumberOfZones), lblZonesOutput(intNumberOfZones), lblZonesReport(intNumberOfZones),
         lblZonesE(intNumberOfZones), lblZonesXType(intNumberOfZones), cboZoneType(intNumberOfZones),
           lblZonesXVibrationSensitivityValue(intNumberOfZones), cboZoneVibrationSensitivityValue(intNumberOfZones),
         lblZonesXEntryDelayType(intNumberOfZones), cboZoneEntryDelayType(intNumberOfZones),
         lblZonesA(intNumberOfZones), chkZoneTwoTrigger(intNumberOfZones), chkZoneLockout(intNumberOfZones),
         chkZoneOperateArea1(intNumberOfZones), chkZoneOperateArea2(intNumberOfZones),
         chkZoneOperateMonitor(intNumberOfZones), chkZoneOperate24Hours(intNumberOfZones),
         chkZoneOperateDay(intNumberOfZones), chkZoneOutputReset(intNumberOfZones),
         chkZoneOutputStrobe(intNumberOfZones), chkZoneOutputSonalert(intNumberOfZones),
         chkZoneOutputSiren(intNumberOfZones), chkZoneOutputAuxilary1(intNumberOfZones),
         chkZoneOutputAuxilary2(intNumberOfZones), chkZoneReportSupervisory(intNumberOfZones),
         chkZoneReportAlarm(intNumberOfZones), chkZoneReportRestore(intNumberOfZones),
         chkZoneReportMultiple(intNumberOfZones), chkZoneReportToClient2(intNumberOfZones),
         chkZoneReportAlarmSMS(intNumberOfZones), chkZoneReportRestoreSMS(intNumberOfZones),
         chkZoneNoMemoryWarning(intNumberOfZones), chkZoneXpandFollower(intNumberOfZones),
         chkZoneXpandLatch(intNumberOfZones), chkZoneInputEnable(intNumberOfZones)

        ' Zone Column
        ' The columns start 22 pixels right of the headings, whose width grows with the font scaling.
        Dim XfromZoneLabels As Integer = lblZoneType.Right + 22

        ' Layout is suspended while many controls are added. It is resumed with False at the end,
        ' which skips an immediate layout pass.
        Me.SuspendLayout()

        For i = 1 To intNumberOfZones

            ' The number label sits 24 pixels left of its combo, which leaves 4 pixels between the
            ' 20-pixel label and the combo.
            x = XfromZoneLabels - 24
            ' Zones 9 to 16 go in a second column 180 pixels to the right: 150 pixels for the
            ' combo plus a 30-pixel gap.
            If i > 8 Then x += 180
            ' Rows wrap every 8 zones at 26 pixels each. For zone 10, (10 - 1) Mod 8 = 1, so it
            ' sits one row below the heading in the second column, level with zone 2. The extra 3
            ' pixels lower the 13-pixel label towards the middle of the 21-pixel combo.
            y = lblZoneType.Top + ((i - 1) Mod 8) * 26 + 3
            ' Zone Type
            lblLabel = New Label
            lblLabel.BackColor = SystemColors.Control
            lblLabel.Name = "lblZone" & i.ToString & "Type"
            lblLabel.BorderStyle = Windows.Forms.BorderStyle.None
            lblLabel.AutoSize = False
            lblLabel.Size = New System.Drawing.Size(20, 13)
            lblLabel.Location = New System.Drawing.Point(x, y)
            lblLabel.TabIndex = 0
            lblLabel.Text = i.ToString
            lblLabel.TextAlign = ContentAlignment.MiddleRight
            lblZonesXType(i) = lblLabel
            Me.Controls.Add(lblLabel)

            x = XfromZoneLabels
            If i > 8 Then x += 180
            ' The combo uses the same row arithmetic as its label but without the 3-pixel offset.
            y = lblZoneType.Top + ((i - 1) Mod 8) * 26
            ' Zone Type
            cboComboBox = New ComboBox
            cboComboBox.Location = New System.Drawing.Point(x, y)
            cboComboBox.DropDownStyle = ComboBoxStyle.DropDownList
            cboComboBox.Name = "cboZone" & i.ToString & "Type"
            cboComboBox.Size = New System.Drawing.Size(150, 21)
            cboComboBox.Tag = i
            cboComboBox.TabIndex = 0
            cboZoneType(i) = cboComboBox
            Me.Controls.Add(cboComboBox)
            ' Validated only marks the page dirty; nothing is written until SaveFormData runs.
            AddHandler cboZoneType(i).Validated, AddressOf ControlValidated

            x = XfromZoneLabels - 24
            If i > 8 Then x += 180
            y = lblZoneVibrationSensitivityValue.Top + ((i - 1) Mod 8) * 26 + 3
            ' Vibration Sensitivity
            lblLabel = New Label
            lblLabel.BackColor = SystemColors.Control
            lblLabel.Name = "lblZone" & i.ToString & "VibrationSensitivityValue"
            lblLabel.BorderStyle = Windows.Forms.BorderStyle.None
            lblLabel.AutoSize = False
            lblLabel.Size = New System.Drawing.Size(20, 13)
            lblLabel.Location = New System.Drawing.Point(x, y)
            lblLabel.TabIndex = 0
            lblLabel.Text = i.ToString
            lblLabel.TextAlign = ContentAlignment.MiddleRight
            lblLabel.Enabled = True
            lblZonesXVibrationSensitivityValue(i) = lblLabel
            Me.Controls.Add(lblLabel)

            x = XfromZoneLabels
            If i > 8 Then x += 180
            y = lblZoneVibrationSensitivityValue.Top + ((i - 1) Mod 8) * 26
            ' Vibration Sensitivity
            cboComboBox = New ComboBox
            cboComboBox.DropDownStyle = ComboBoxStyle.DropDownList
            cboComboBox.Location = New System.Drawing.Point(x, y)
            ' Ten visible items cover all nine sensitivity entries that FillComboBoxes adds, so
            ' the list opens without a scroll bar.
            cboComboBox.MaxDropDownItems = 10
            cboComboBox.Name = "cboZone" & i.ToString & "VibrationSensitivityValue"
            cboComboBox.Size = New System.Drawing.Size(150, 21)
            cboComboBox.Tag = i
            cboComboBox.TabIndex = 0
            cboZoneVibrationSensitivityValue(i) = cboComboBox
            Me.Controls.Add(cboComboBox)
            AddHandler cboZoneVibrationSensitivityValue(i).Validated, AddressOf ControlValidated

            x = XfromZoneLabels - 24
            If i > 8 Then x += 180
            y = lblZoneEntryDelayType.Top + ((i - 1) Mod 8) * 26 + 3
            ' Entry Delay Type
            lblLabel = New Label
            lblLabel.BackColor = SystemColors.Control
            lblLabel.Name = "lblZone" & i.ToString & "EntryDelayType"
            lblLabel.BorderStyle = Windows.Forms.BorderStyle.None
            lblLabel.AutoSize = False
            lblLabel.Size = New System.Drawing.Size(20, 13)
            lblLabel.Location = New System.Drawing.Point(x, y)
            lblLabel.TabIndex = 0
            lblLabel.Text = i.ToString
            lblLabel.TextAlign = ContentAlignment.MiddleRight
            lblLabel.Enabled = True
            lblZonesXEntryDelayType(i) = lblLabel
            Me.Controls.Add(lblLabel)

            x = XfromZoneLabels
            If i > 8 Then x += 180
            y = lblZoneEntryDelayType.Top + ((i - 1) Mod 8) * 26
            ' Entry Delay Type
            cboComboBox = New ComboBox
            cboComboBox.Location = New System.Drawing.Point(x, y)
            cboComboBox.DropDownStyle = ComboBoxStyle.DropDownList
            cboComboBox.Name = "cboZone" & i.ToString & "EntryDelayType"
            cboComboBox.Size = New System.Drawing.Size(150, 21)
            cboComboBox.Tag = i
            cboComboBox.TabIndex = 0
            cboZoneEntryDelayType(i) = cboComboBox
            Me.Controls.Add(cboComboBox)
            AddHandler cboZoneEntryDelayType(i).Validated, AddressOf ControlValidated

            ' ------------------------------------------------------------------------------

            ' Zone A Label
            x = XfromZoneLabels + ((i - 1) * 20)
            ' Check-box columns run across the page at 20 pixels per zone, with an extra 20 after
            ' zone 8. Zone 8 sits at offset 140 and zone 9 at 8 * 20 + 20 = 180, which leaves a
            ' visible gap between the two groups of eight.
            If i > 8 Then x += 20
            ' The zone numbers sit 20 pixels above the first check-box row. This zone keeps the
            ' same x for every row below.
            y = lblZoneTwoTrigger.Top - 20
            lblLabel = New Label
            lblLabel.BackColor = SystemColors.Control
            lblLabel.Name = "lblZone" & i.ToString & "A"
            lblLabel.BorderStyle = Windows.Forms.BorderStyle.None
            lblLabel.AutoSize = False
            lblLabel.Size = New System.Drawing.Size(20, 13)
            ' Each number label is 20 pixels wide and starts 4 pixels left of its 16-pixel check
            ' box; the later number rows use the same offset.
            lblLabel.Location = New System.Drawing.Point(x - 4, y)
            lblLabel.TabIndex = 0
            lblLabel.Text = i.ToString
            lblLabel.TextAlign = ContentAlignment.MiddleCenter
            lblLabel.Enabled = True
            lblZonesA(i) = lblLabel
            Me.Controls.Add(lblLabel)

            ' "Two Trigger" Checkbox
            y = lblZoneTwoTrigger.Top
            chkCheckBox = New System.Windows.Forms.CheckBox
            chkCheckBox.CheckAlign = ContentAlignment.MiddleCenter
            chkCheckBox.Location = New System.Drawing.Point(x, y)
            chkCheckBox.Name = "chkZone" & i.ToString & "TwoTrigger"
            chkCheckBox.Size = New System.Drawing.Size(16, 16)
            chkCheckBox.TabIndex = 0
            chkCheckBox.FlatStyle = FlatStyle.Standard
            chkZoneTwoTrigger(i) = chkCheckBox
            Me.Controls.Add(chkCheckBox)
            AddHandler chkZoneTwoTrigger(i).Validated, AddressOf ControlValidated

            'Zone "Lockout"
            y = lblZoneLockOut.Top
            chkCheckBox = New System.Windows.Forms.CheckBox
            chkCheckBox.CheckAlign = ContentAlignment.MiddleCenter
            chkCheckBox.Location = New System.Drawing.Point(x, y)
            chkCheckBox.Name = "chkZone" & i.ToString & "Lockout"
            chkCheckBox.Size = New System.Drawing.Size(16, 16)
            chkCheckBox.TabIndex = 0
            chkCheckBox.FlatStyle = FlatStyle.Standard
            chkZoneLockout(i) = chkCheckBox
            Me.Controls.Add(chkCheckBox)
            AddHandler chkZoneLockout(i).Validated, AddressOf ControlValidated

            ' Another row of zone numbers heads the operate group.
            y = lblZoneOperation.Top
            lblLabel = New Label
            lblLabel.BackColor = SystemColors.Control
            lblLabel.Location = New System.Drawing.Point(x - 4, y)
            lblLabel.BorderStyle = Windows.Forms.BorderStyle.None
            lblLabel.Name = "lblZone" & i.ToString & "Operation"
            lblLabel.Size = New System.Drawing.Size(20, 13)
            lblLabel.TabIndex = 0
            lblLabel.Text = i.ToString
            lblLabel.TextAlign = ContentAlignment.MiddleCenter
            lblZonesOperation(i) = lblLabel
            Me.Controls.Add(lblLabel)

            'Operate in Area 1
            y = lblZoneOperateArea1.Top
            chkCheckBox = New System.Windows.Forms.CheckBox
            chkCheckBox.CheckAlign = ContentAlignment.MiddleCenter
            chkCheckBox.Location = New System.Drawing.Point(x, y)
            chkCheckBox.Name = "chkZone" & i.ToString & "OperateArea1"
            chkCheckBox.Size = New System.Drawing.Size(16, 16)
            chkCheckBox.TabIndex = 0
            ' The operate boxes carry the zone number in Tag because CheckRules reads it to find
            ' the other operate boxes of the same zone. The output and report boxes get no Tag.
            chkCheckBox.Tag = i
            chkCheckBox.FlatStyle = FlatStyle.Standard
            chkZoneOperateArea1(i) = chkCheckBox
            Me.Controls.Add(chkCheckBox)
            AddHandler chkZoneOperateArea1(i).Validated, AddressOf ControlValidated
            ' CheckRules is raised on every change of an operate box, including changes made while
            ' data loads, and relies on blnCheckRules to ignore those early events.
            AddHandler chkZoneOperateArea1(i).CheckedChanged, AddressOf CheckRules

            'Operate Area 2
            y = lblZoneOperateArea2.Top
            chkCheckBox = New System.Windows.Forms.CheckBox
            chkCheckBox.CheckAlign = ContentAlignment.MiddleCenter
            chkCheckBox.Location = New System.Drawing.Point(x, y)
            chkCheckBox.Name = "chkZone" & i.ToString & "OperateArea2"
            chkCheckBox.Size = New System.Drawing.Size(16, 16)
            chkCheckBox.TabIndex = 0
            chkCheckBox.Tag = i
            chkCheckBox.FlatStyle = FlatStyle.Standard
            chkZoneOperateArea2(i) = chkCheckBox
            Me.Controls.Add(chkCheckBox)
            AddHandler chkZoneOperateArea2(i).Validated, AddressOf ControlValidated
            AddHandler chkZoneOperateArea2(i).CheckedChanged, AddressOf CheckRules

            'Operate in monitor mode
            y = lblZoneOperateMonitor.Top
            chkCheckBox = New System.Windows.Forms.CheckBox
            chkCheckBox.CheckAlign = ContentAlignment.MiddleCenter
            chkCheckBox.Location = New System.Drawing.Point(x, y)
            chkCheckBox.Name = "chkZone" & i.ToString & "OperateMonitor"
            chkCheckBox.Size = New System.Drawing.Size(16, 16)
            chkCheckBox.TabIndex = 0
            chkCheckBox.Tag = i
            chkCheckBox.FlatStyle = FlatStyle.Standard
            chkZoneOperateMonitor(i) = chkCheckBox
            Me.Controls.Add(chkCheckBox)
            AddHandler chkZoneOperateMonitor(i).Validated, AddressOf ControlValidated
            AddHandler chkZoneOperateMonitor(i).CheckedChanged, AddressOf CheckRules

            'Operate 24 Hours
            y = lblZoneOperate24Hours.Top
            chkCheckBox = New System.Windows.Forms.CheckBox
            chkCheckBox.CheckAlign = ContentAlignment.MiddleCenter
            chkCheckBox.Location = New System.Drawing.Point(x, y)
            chkCheckBox.Name = "chkZone" & i.ToString & "Operate24Hours"
            chkCheckBox.Size = New System.Drawing.Size(16, 16)
            chkCheckBox.TabIndex = 0
            chkCheckBox.Tag = i
            chkCheckBox.FlatStyle = FlatStyle.Standard
            chkZoneOperate24Hours(i) = chkCheckBox
            Me.Controls.Add(chkCheckBox)
            AddHandler chkZoneOperate24Hours(i).Validated, AddressOf ControlValidated
            AddHandler chkZoneOperate24Hours(i).CheckedChanged, AddressOf CheckRules

            'Operate Day
            y = lblZoneOperateDay.Top
            chkCheckBox = New System.Windows.Forms.CheckBox
            chkCheckBox.CheckAlign = ContentAlignment.MiddleCenter
            chkCheckBox.Location = New System.Drawing.Point(x, y)
            chkCheckBox.Name = "chkZone" & i.ToString & "OperateDay"
            chkCheckBox.Size = New System.Drawing.Size(16, 16)
            chkCheckBox.TabIndex = 0
            chkCheckBox.Tag = i
            chkCheckBox.FlatStyle = FlatStyle.Standard
            chkZoneOperateDay(i) = chkCheckBox
            Me.Controls.Add(chkCheckBox)
            AddHandler chkZoneOperateDay(i).Validated, AddressOf ControlValidated
            AddHandler chkZoneOperateDay(i).CheckedChanged, AddressOf CheckRules

            ' Zone A Checkboxes
            ' "Output" Label
            y = lblZoneOutput.Top
            lblLabel = New Label
            lblLabel.BackColor = SystemColors.Control
            lblLabel.Location = New System.Drawing.Point(x - 4, y)
            lblLabel.Name = "lblZone" & i.ToString & "Output"
            lblLabel.BorderStyle = Windows.Forms.BorderStyle.None
            lblLabel.Size = New System.Drawing.Size(20, 13)
            lblLabel.TabIndex = 0
            lblLabel.Text = i.ToString
            lblLabel.TextAlign = ContentAlignment.MiddleCenter
            lblZonesOutput(i) = lblLabel
            Me.Controls.Add(lblLabel)

            'Reset
            y = lblZoneOutputReset.Top
            chkCheckBox = New System.Windows.Forms.CheckBox
            chkCheckBox.CheckAlign = ContentAlignment.MiddleCenter
            chkCheckBox.Location = New System.Drawing.Point(x, y)
            chkCheckBox.Name = "chkZone" & i.ToString & "OutputReset"
            chkCheckBox.Size = New System.Drawing.Size(16, 16)
            chkCheckBox.TabIndex = 0
            chkCheckBox.FlatStyle = FlatStyle.Standard
            chkZoneOutputReset(i) = chkCheckBox
            Me.Controls.Add(chkCheckBox)
            AddHandler chkZoneOutputReset(i).Validated, AddressOf ControlValidated

            'Strobe
            y = lblZoneOutputStrobe.Top
            chkCheckBox = New System.Windows.Forms.CheckBox
            chkCheckBox.CheckAlign = ContentAlignment.MiddleCenter
            chkCheckBox.Location = New System.Drawing.Point(x, y)
            chkCheckBox.Name = "chkZone" & i.ToString & "OutputStrobe"
            chkCheckBox.Size = New System.Drawing.Size(16, 16)
            chkCheckBox.TabIndex = 0
            chkCheckBox.FlatStyle = FlatStyle.Standard
            chkZoneOutputStrobe(i) = chkCheckBox
            Me.Controls.Add(chkCheckBox)
            AddHandler chkZoneOutputStrobe(i).Validated, AddressOf ControlValidated

            'Sonalert
            y = lblZoneOutputSonalert.Top
            chkCheckBox = New System.Windows.Forms.CheckBox
            chkCheckBox.CheckAlign = ContentAlignment.MiddleCenter
            chkCheckBox.Location = New System.Drawing.Point(x, y)
            chkCheckBox.Name = "chkZone" & i.ToString & "OutputSonalert"
            chkCheckBox.Size = New System.Drawing.Size(16, 16)
            chkCheckBox.TabIndex = 0
            chkCheckBox.FlatStyle = FlatStyle.Standard
            chkZoneOutputSonalert(i) = chkCheckBox
            Me.Controls.Add(chkCheckBox)
            AddHandler chkZoneOutputSonalert(i).Validated, AddressOf ControlValidated

            'Siren
            y = lblZoneOutputSiren.Top
            chkCheckBox = New System.Windows.Forms.CheckBox
            chkCheckBox.CheckAlign = ContentAlignment.MiddleCenter
            chkCheckBox.Location = New System.Drawing.Point(x, y)
            chkCheckBox.Name = "chkZone" & i.ToString & "OutputSiren"
            chkCheckBox.Size = New System.Drawing.Size(16, 16)
            chkCheckBox.TabIndex = 0
            chkCheckBox.FlatStyle = FlatStyle.Standard
            chkZoneOutputSiren(i) = chkCheckBox
            Me.Controls.Add(chkCheckBox)
            AddHandler chkZoneOutputSiren(i).Validated, AddressOf ControlValidated

            'Auxilary output 1
            y = lblZoneOutputAuxilary1.Top
            chkCheckBox = New System.Windows.Forms.CheckBox
            chkCheckBox.CheckAlign = ContentAlignment.MiddleCenter
            chkCheckBox.Location = New System.Drawing.Point(x, y)
            chkCheckBox.Name = "chkZone" & i.ToString & "OutputAuxilary1"
            chkCheckBox.Size = New System.Drawing.Size(16, 16)
            chkCheckBox.TabIndex = 0
            chkCheckBox.FlatStyle = FlatStyle.Standard
            chkZoneOutputAuxilary1(i) = chkCheckBox
            Me.Controls.Add(chkCheckBox)
            AddHandler chkZoneOutputAuxilary1(i).Validated, AddressOf ControlValidated

            'Auxilary output 2
            y = lblZoneOutputAuxilary2.Top
            chkCheckBox = New System.Windows.Forms.CheckBox
            chkCheckBox.CheckAlign = ContentAlignment.MiddleCenter
            chkCheckBox.Location = New System.Drawing.Point(x, y)
            chkCheckBox.Name = "chkZone" & i.ToString & "OutputAuxilary2"
            chkCheckBox.Size = New System.Drawing.Size(16, 16)
            chkCheckBox.TabIndex = 0
            chkCheckBox.FlatStyle = FlatStyle.Standard
            chkZoneOutputAuxilary2(i) = chkCheckBox
            Me.Controls.Add(chkCheckBox)
            AddHandler chkZoneOutputAuxilary2(i).Validated, AddressOf ControlValidated

            ' ------------------------------------------------------------------------------
            ' Zone A CheckBoxes

            ' "Report" Label
            y = lblZoneReport.Top
            lblLabel = New Label
            lblLabel.BackColor = SystemColors.Control
            lblLabel.Location = New System.Drawing.Point(x - 4, y)
            lblLabel.Name = "lblZone" & i.ToString & "Report"
            lblLabel.BorderStyle = Windows.Forms.BorderStyle.None
            ' The report number label is 16 pixels high, whereas the other number labels are 13.
            lblLabel.Size = New System.Drawing.Size(20, 16)
            lblLabel.TabIndex = 0
            lblLabel.Text = i.ToString
            lblLabel.TextAlign = ContentAlignment.MiddleCenter
            lblZonesReport(i) = lblLabel
            Me.Controls.Add(lblLabel)

            'Supervisory
            y = lblZoneReportSupervisory.Top
            chkCheckBox = New System.Windows.Forms.CheckBox
            chkCheckBox.CheckAlign = ContentAlignment.MiddleCenter
            chkCheckBox.Location = New System.Drawing.Point(x, y)
            chkCheckBox.Name = "chkZone" & i.ToString & "ReportSupervisory"
            chkCheckBox.Size = New System.Drawing.Size(16, 16)
            chkCheckBox.TabIndex = 0
            chkCheckBox.FlatStyle = FlatStyle.Standard
            chkZoneReportSupervisory(i) = chkCheckBox
            Me.Controls.Add(chkCheckBox)
            AddHandler chkZoneReportSupervisory(i).Validated, AddressOf ControlValidated

            'Alarm
            y = lblZoneReportAlarm.Top
            chkCheckBox = New System.Windows.Forms.CheckBox
            chkCheckBox.CheckAlign = ContentAlignment.MiddleCenter
            chkCheckBox.Location = New System.Drawing.Point(x, y)
            chkCheckBox.Name = "chkZone" & i.ToString & "ReportAlarm"
            chkCheckBox.Size = New System.Drawing.Size(16, 16)
            chkCheckBox.TabIndex = 0
            chkCheckBox.FlatStyle = FlatStyle.Standard
            chkZoneReportAlarm(i) = chkCheckBox
            Me.Controls.Add(chkCheckBox)
            AddHandler chkZoneReportAlarm(i).Validated, AddressOf ControlValidated

            'Restore
            y = lblZoneReportRestore.Top
            chkCheckBox = New System.Windows.Forms.CheckBox
            chkCheckBox.CheckAlign = ContentAlignment.MiddleCenter
            chkCheckBox.Location = New System.Drawing.Point(x, y)
            chkCheckBox.Name = "chkZone" & i.ToString & "ReportRestore"
            chkCheckBox.Size = New System.Drawing.Size(16, 16)
            chkCheckBox.TabIndex = 0
            chkCheckBox.FlatStyle = FlatStyle.Standard
            chkZoneReportRestore(i) = chkCheckBox
            Me.Controls.Add(chkCheckBox)
            AddHandler chkZoneReportRestore(i).Validated, AddressOf ControlValidated

            'Multiple
            y = lblZoneReportMultiple.Top
            chkCheckBox = New System.Windows.Forms.CheckBox
            chkCheckBox.CheckAlign = ContentAlignment.MiddleCenter
            chkCheckBox.Location = New System.Drawing.Point(x, y)
            chkCheckBox.Name = "chkZone" & i.ToString & "ReportMultiple"
            chkCheckBox.Size = New System.Drawing.Size(16, 16)
            chkCheckBox.TabIndex = 0
            chkCheckBox.FlatStyle = FlatStyle.Standard
            chkZoneReportMultiple(i) = chkCheckBox
            Me.Controls.Add(chkCheckBox)
            AddHandler chkZoneReportMultiple(i).Validated, AddressOf ControlValidated

            'Client 2
            y = lblZoneReportToClient2.Top
            chkCheckBox = New System.Windows.Forms.CheckBox
            chkCheckBox.CheckAlign = ContentAlignment.MiddleCenter
            chkCheckBox.Location = New System.Drawing.Point(x, y)
            chkCheckBox.Name = "chkZone" & i.ToString & "ReportToClient2"
            chkCheckBox.Size = New System.Drawing.Size(16, 16)
            chkCheckBox.TabIndex = 0
            chkCheckBox.FlatStyle = FlatStyle.Standard
            chkZoneReportToClient2(i) = chkCheckBox
            Me.Controls.Add(chkCheckBox)
            AddHandler chkZoneReportToClient2(i).Validated, AddressOf ControlValidated

            ' new v3.0.4.0
            If cCustomer.Version >= 100 Then

                'alarm by sms
                y = lblZoneReportAlarmSMS.Top
                ' SMS boxes exist only when Version is 100 or more. Below that, their array slots
                ' stay Nothing, so every later use repeats this Version test.
                chkCheckBox = New System.Windows.Forms.CheckBox
                With chkCheckBox
                    .CheckAlign = ContentAlignment.MiddleCenter
                    .Location = New System.Drawing.Point(x, y)
                    .Name = "chkZone" & i.ToString & "ReportAlarmSMS"
                    .Size = New System.Drawing.Size(16, 16)
                    .FlatStyle = FlatStyle.Standard
                    .TabIndex = 0
                End With
                chkZoneReportAlarmSMS(i) = chkCheckBox
                Me.Controls.Add(chkCheckBox)
                AddHandler chkZoneReportAlarmSMS(i).Validated, AddressOf ControlValidated

                'restore by sms
                y = lblZoneReportRestoreSMS.Top
                chkCheckBox = New System.Windows.Forms.CheckBox
                With chkCheckBox
                    .CheckAlign = ContentAlignment.MiddleCenter
                    .Location = New System.Drawing.Point(x, y)
                    .Name = "chkZone" & i.ToString & "ReportRestoreSMS"
                    .Size = New System.Drawing.Size(16, 16)
                    .FlatStyle = FlatStyle.Standard
                    .TabIndex = 0
                End With
                chkZoneReportRestoreSMS(i) = chkCheckBox
                Me.Controls.Add(chkCheckBox)
                AddHandler chkZoneReportRestoreSMS(i).Validated, AddressOf ControlValidated

            End If


            ' The expander rows and their number labels exist when Version is 50 or more, or on
            ' any 16-zone page whatever the Version. For example, an 8-zone page at Version 49
            ' gets none of them.
            If cCustomer.Version >= 50 OrElse intNumberOfZones = 16 Then

                y = lblZoneNoMemoryWarning.Top - 20
                lblLabel = New Label
                lblLabel.BackColor = SystemColors.Control
                lblLabel.Location = New System.Drawing.Point(x - 4, y)
                lblLabel.BorderStyle = Windows.Forms.BorderStyle.None
                lblLabel.Name = "lblZone" & i.ToString & "E"
                lblLabel.Size = New System.Drawing.Size(20, 13)
                lblLabel.TabIndex = 0
                lblLabel.Text = i.ToString
                lblLabel.TextAlign = ContentAlignment.MiddleCenter
                lblZonesE(i) = lblLabel
                Me.Controls.Add(lblLabel)


                ' "Zone No Memory Warning"
                If i <= 8 Then
                    ' Only zones 1 to 8 get a no-memory-warning box, so slots 9 to 16 stay Nothing
                    ' and every reader tests the zone number first.
                    y = lblZoneNoMemoryWarning.Top
                    chkCheckBox = New System.Windows.Forms.CheckBox
                    chkCheckBox.CheckAlign = ContentAlignment.MiddleCenter
                    chkCheckBox.Location = New System.Drawing.Point(x, y)
                    chkCheckBox.Name = "chkZone" & i.ToString & "NoMemoryWarning"
                    chkCheckBox.Size = New System.Drawing.Size(16, 16)
                    chkCheckBox.TabIndex = 0
                    chkCheckBox.FlatStyle = FlatStyle.Standard
                    chkZoneNoMemoryWarning(i) = chkCheckBox
                    Me.Controls.Add(chkCheckBox)
                    AddHandler chkZoneNoMemoryWarning(i).Validated, AddressOf ControlValidated
                End If

                ' Expander Zone Follower
                y = lblZoneXpandFollower.Top
                chkCheckBox = New System.Windows.Forms.CheckBox
                With chkCheckBox
                    .CheckAlign = ContentAlignment.MiddleCenter
                    .Location = New System.Drawing.Point(x, y)
                    .Name = "chkZone" & i.ToString & "XpandFollower"
                    .Size = New System.Drawing.Size(16, 16)
                    .TabIndex = 0
                    .FlatStyle = FlatStyle.Standard
                End With
                chkZoneXpandFollower(i) = chkCheckBox
                Me.Controls.Add(chkCheckBox)
                AddHandler chkZoneXpandFollower(i).Validated, AddressOf ControlValidated

                'Expander Zone Latch
                y = lblZoneXpandLatch.Top
                chkCheckBox = New System.Windows.Forms.CheckBox
                With chkCheckBox
                    .CheckAlign = ContentAlignment.MiddleCenter
                    .Location = New System.Drawing.Point(x, y)
                    .Name = "chkZone" & i.ToString & "XpandLatch"
                    .Size = New System.Drawing.Size(16, 16)
                    .FlatStyle = FlatStyle.Standard
                    .TabIndex = 0
                End With
                chkZoneXpandLatch(i) = chkCheckBox
                Me.Controls.Add(chkCheckBox)
                AddHandler chkZoneXpandLatch(i).Validated, AddressOf ControlValidated

                ' Input enable has its own Version and model condition, and it must also pass the
                ' enclosing test.
                If cCustomer.Version >= 50 OrElse cCustomer.ProductModel = LorroTix.ProductModels.D16xCBus Then
                    y = lblZoneInputEnable.Top
                    ' Zone Input Enable
                    chkCheckBox = New System.Windows.Forms.CheckBox
                    With chkCheckBox
                        .CheckAlign = ContentAlignment.MiddleCenter
                        .Location = New System.Drawing.Point(x, y)
                        .Name = "chkZone" & i.ToString & "InputEnable"
                        .Size = New System.Drawing.Size(16, 16)
                        .FlatStyle = FlatStyle.Standard
                        .TabIndex = 0
                    End With
                    chkZoneInputEnable(i) = chkCheckBox
                    Me.Controls.Add(chkCheckBox)
                    AddHandler chkZoneInputEnable(i).Validated, AddressOf ControlValidated
                End If
            End If

        Next i


        ' When none of those rows is created, their static headings are hidden as well.
        If cCustomer.Version < 50 AndAlso intNumberOfZones = 8 Then
            lblZoneNoMemoryWarning.Visible = False
            lblZoneXpandFollower.Visible = False
            lblZoneXpandLatch.Visible = False
        End If


        ' False means the suspended layout is not performed right away.
        Me.ResumeLayout(False)

    End Sub

    ''' <summary>
    ''' Fills the three combo columns with ListItemNumeric entries whose Value is the code stored in
    ''' the database, which need not match the item's position in the list. The same item instances
    ''' are added to every zone's combo. This must run after CreatePageControls and before
    ''' RefreshFormData selects items.
    ''' </summary>
    Private Sub FillComboBoxes()

        Dim i As Integer
        ' Upper bounds of 2, 3 and 8 give 3, 4 and 9 items.
        Dim aryZoneType(2) As Object
        Dim aryZoneEntryDelay(3) As Object
        Dim aryZoneVibrationSensitivityValue(8) As Object

        ' Zone Type
        aryZoneType(0) = New ListItemNumeric(LocRM.GetString("WiredZone"), 0)
        aryZoneType(1) = New ListItemNumeric(LocRM.GetString("RadioPIR"), 1)
        aryZoneType(2) = New ListItemNumeric(LocRM.GetString("RadioReedSwitch"), 2)

        aryZoneEntryDelay(0) = New ListItemNumeric(LocRM.GetString("Instant"), 0)
        aryZoneEntryDelay(1) = New ListItemNumeric(LocRM.GetString("EntryDelay1"), 1)
        ' The stored codes are not in list order: EntryDelay2 is 3 and Handover is 2. A stored 3
        ' must therefore select the third item, not the fourth, which is why RefreshFormData
        ' passes FindComboItem the code rather than a position.
        aryZoneEntryDelay(2) = New ListItemNumeric(LocRM.GetString("EntryDelay2"), 3)
        aryZoneEntryDelay(3) = New ListItemNumeric(LocRM.GetString("Handover"), 2)

        ' When Version is below 50 and the model is not D16xCBus, codes 0 to 8 follow list order.
        ' Otherwise the three normal timings come first with codes 0, 7 and 8, followed by the
        ' vibration levels 1 to 6.
        If cCustomer.Version < 50 AndAlso cCustomer.ProductModel <> LorroTix.ProductModels.D16xCBus Then
            aryZoneVibrationSensitivityValue(0) = New ListItemNumeric(LocRM.GetString("Normal"), 0)
            aryZoneVibrationSensitivityValue(1) = New ListItemNumeric(LocRM.GetString("Highest"), 1)
            aryZoneVibrationSensitivityValue(2) = New ListItemNumeric(LocRM.GetString("Higher"), 2)
            aryZoneVibrationSensitivityValue(3) = New ListItemNumeric(LocRM.GetString("High"), 3)
            aryZoneVibrationSensitivityValue(4) = New ListItemNumeric(LocRM.GetString("MediumHigh"), 4)
            aryZoneVibrationSensitivityValue(5) = New ListItemNumeric(LocRM.GetString("MediumLow"), 5)
            aryZoneVibrationSensitivityValue(6) = New ListItemNumeric(LocRM.GetString("Low"), 6)
            aryZoneVibrationSensitivityValue(7) = New ListItemNumeric(LocRM.GetString("Lower"), 7)
            aryZoneVibrationSensitivityValue(8) = New ListItemNumeric(LocRM.GetString("Lowest"), 8)
        Else
            aryZoneVibrationSensitivityValue(0) = New ListItemNumeric(LocRM.GetString("Normal200mS"), 0)
            ' In this list a stored 7 selects the second item, so list position and code differ
            ' here too.
            aryZoneVibrationSensitivityValue(1) = New ListItemNumeric(LocRM.GetString("Normal1second"), 7)
            aryZoneVibrationSensitivityValue(2) = New ListItemNumeric(LocRM.GetString("Normal3second"), 8)
            aryZoneVibrationSensitivityValue(3) = New ListItemNumeric(LocRM.GetString("Vibration1Highest"), 1)
            aryZoneVibrationSensitivityValue(4) = New ListItemNumeric(LocRM.GetString("Vibration2High"), 2)
            aryZoneVibrationSensitivityValue(5) = New ListItemNumeric(LocRM.GetString("Vibration3MediumHigh"), 3)
            aryZoneVibrationSensitivityValue(6) = New ListItemNumeric(LocRM.GetString("Vibration4MediumLow"), 4)
            aryZoneVibrationSensitivityValue(7) = New ListItemNumeric(LocRM.GetString("Vibration5Low"), 5)
            aryZoneVibrationSensitivityValue(8) = New ListItemNumeric(LocRM.GetString("Vibration6Lowest"), 6)
        End If

        ' The combos must exist before this loop, so this method runs after CreatePageControls;
        ' intNumberOfZones sets the loop bound.
        For i = 1 To intNumberOfZones
            cboZoneType(i).Items.AddRange(aryZoneType)
            cboZoneEntryDelayType(i).Items.AddRange(aryZoneEntryDelay)
            cboZoneVibrationSensitivityValue(i).Items.AddRange(aryZoneVibrationSensitivityValue)
        Next i
    End Sub

    ''' <summary>
    ''' Reads the customer's zone rows and copies each column into the matching control, skipping
    ''' controls that the Version and model tests left uncreated. It does nothing until Load has set
    ''' blnFormDataLoaded, and it turns CheckRules on when it finishes. If the database read fails,
    ''' it shows a message and leaves the controls unchanged.
    ''' </summary>
    Public Sub RefreshFormData()

        Dim strSQL, strSQLCustomerID As String
        Dim tblData As New DataTable 'local table
        Dim i, intZoneType As Integer

        ' Public callers that run before the first Load would otherwise reach control arrays that
        ' do not exist yet.
        If blnFormDataLoaded = False Then Exit Sub

        ' Build Strings for SQL statement
        strSQLCustomerID = Globals.cCustomer.CustomerID.ToString

        ' All of the customer's zone rows are fetched at once; DataTable.Select below picks out
        ' each zone's row.
        strSQL = "SELECT * from tblD8_D16Zones WHERE CustomerID = " & strSQLCustomerID

        ' FillDataTable reports success as a Boolean, and on False nothing is copied.
        If clsDatabase.FillDataTable(tblData, strSQL) Then

            Try
                With tblData
                    For i = 1 To intNumberOfZones
                        ' Takes the first row whose ZoneNumber matches. If a zone has no row,
                        ' indexing with (0) throws and the Catch below reports it. The zones after
                        ' that one are then not loaded, while the earlier zones keep the values
                        ' already copied.
                        With .Select("ZoneNumber = " & i.ToString)(0)
                            strZoneIdCode(i) = CStr(.Item("ZoneIdCode"))
                            intZoneType = CInt(.Item("ZoneType"))

                            'if no radio zone is enrolled to this loction then set zone type to wired zone
                            If strZoneIdCode(i) = "FFFF" OrElse strZoneIdCode(i) = "ffff" Then
                                'set void zone type to wired zone
                                intZoneType = 0
                                ' The type combo is locked at wired for such a zone.
                                ' UpdateDatabase in turn writes FFFF back whenever the type is 0.
                                cboZoneType(i).Enabled = False
                            End If

                            ' Zone Tab
                            ' Zone Type
                            FindComboItem(cboZoneType(i), intZoneType)

                            ' Zone Entry Delay Type
                            FindComboItem(cboZoneEntryDelayType(i), CInt(.Item("ZoneEntryDelayType")))

                            ' Zone Vibration Sensitivity Value
                            FindComboItem(cboZoneVibrationSensitivityValue(i), CInt(.Item("ZoneVibrationSensitivityValue")))

                            ' Zone Two Trigger
                            chkZoneTwoTrigger(i).Checked = CBool(.Item("ZoneTwoTrigger"))

                            ' Zone Lockout
                            chkZoneLockout(i).Checked = CBool(.Item("ZoneLockout"))

                            ' Zone Operate In Area 1
                            chkZoneOperateArea1(i).Checked = CBool(.Item("ZoneOperateArea1"))
                            ' Zone Operate Area 2
                            chkZoneOperateArea2(i).Checked = CBool(.Item("ZoneOperateArea2"))
                            'Zone Operate In Monitot Mode
                            chkZoneOperateMonitor(i).Checked = CBool(.Item("ZoneOperateMonitor"))
                            ' Zone Operate 24 Hours
                            chkZoneOperate24Hours(i).Checked = CBool(.Item("ZoneOperate24Hours"))
                            ' Zone Operate Day
                            chkZoneOperateDay(i).Checked = CBool(.Item("ZoneOperateDay"))

                            ' Zone Output Reset
                            chkZoneOutputReset(i).Checked = CBool(.Item("ZoneOutputReset"))
                            ' Zone Output Strobe
                            chkZoneOutputStrobe(i).Checked = CBool(.Item("ZoneOutputStrobe"))
                            ' Zone Output Sonalert
                            chkZoneOutputSonalert(i).Checked = CBool(.Item("ZoneOutputSonalert"))
                            ' Zone Output Siren
                            chkZoneOutputSiren(i).Checked = CBool(.Item("ZoneOutputSiren"))
                            ' Zone Output Auxilary 1
                            chkZoneOutputAuxilary1(i).Checked = CBool(.Item("ZoneOutputAuxilary1"))
                            ' Zone Output Auxilary 2
                            chkZoneOutputAuxilary2(i).Checked = CBool(.Item("ZoneOutputAuxilary2"))

                            ' Zone Report Supervisory
                            chkZoneReportSupervisory(i).Checked = CBool(.Item("ZoneReportSupervisory"))
                            ' Zone Report Alarm
                            chkZoneReportAlarm(i).Checked = CBool(.Item("ZoneReportAlarm"))
                            ' Zone Report Restore
                            chkZoneReportRestore(i).Checked = CBool(.Item("ZoneReportRestore"))
                            ' Zone Report Multiple
                            chkZoneReportMultiple(i).Checked = CBool(.Item("ZoneReportMultiple"))
                            ' Zone Report to Client 2
                            chkZoneReportToClient2(i).Checked = CBool(.Item("ZoneReportToClient2"))

                            ' new v3.0.4.0
                            If cCustomer.Version >= 100 Then
                                ' Zone Alarms by SMS
                                chkZoneReportAlarmSMS(i).Checked = CBool(.Item("ZoneReportAlarmSMS"))
                                ' Zone Restore by SMS
                                chkZoneReportRestoreSMS(i).Checked = CBool(.Item("ZoneReportRestoreSMS"))
                            End If

                            ' These tests are the same nested tests as in CreatePageControls, so
                            ' only boxes that were created are read.
                            If cCustomer.Version >= 50 OrElse intNumberOfZones = 16 Then

                                ' Zone No Memory Warning
                                ' only zones 1-8 have no memory warning option
                                If i <= 8 Then
                                    ' Slots 9 to 16 hold no box, so this read is limited to zones
                                    ' 1 to 8.
                                    chkZoneNoMemoryWarning(i).Checked = CBool(.Item("ZoneNoMemoryWarning"))
                                End If

                                ' Zone Xpander Follower
                                chkZoneXpandFollower(i).Checked = CBool(.Item("ZoneXpandFollower"))

                                'Zone Xpander Latch
                                chkZoneXpandLatch(i).Checked = CBool(.Item("ZoneXpandLatch"))

                                ' Zone Input Enable
                                If cCustomer.Version >= 50 OrElse cCustomer.ProductModel = LorroTix.ProductModels.D16xCBus Then
                                    chkZoneInputEnable(i).Checked = CBool(.Item("ZoneInputEnable"))
                                End If
                            End If

                        End With
                    Next i
                End With

            Catch ex As Exception
                ' Any failure while copying is shown as one message, for example a missing column,
                ' an absent row, or a null in a field converted with CBool or CInt.
                MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
            End Try

        Else
            MessageBox.Show("Error Loading Data", "Database Error", System.Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        ' This is set even when loading failed, so check-box changes made after this point enforce
        ' the operate rules.
        blnCheckRules = True 'allow checkrule to run
    End Sub

    ''' <summary>
    ''' Builds one UPDATE per zone from the current control values and sends the whole list in a
    ''' single ExecuteSQLStatements call. Every zone is rewritten, not only the changed ones. Each
    ''' combo must have a selection, because SelectedItem is cast to ListItemNumeric and its Value
    ''' is read.
    ''' </summary>
    Private Sub UpdateDatabase()
        Dim strSQL As String
        Dim intZoneNum As Integer
        Dim intTmp As Integer
        Dim lstSQL As List(Of String) = New List(Of String)

        For intZoneNum = 1 To intNumberOfZones
            strSQL = "UPDATE tblD8_D16Zones SET "

            ' The stored code is the item's Value, not its list index; see FillComboBoxes.
            intTmp = CType(cboZoneType(intZoneNum).SelectedItem, ListItemNumeric).Value
            strSQL &= "ZoneType = " & intTmp.ToString & ", "
            ' Choosing wired also resets the device code to FFFF; for example, zone 5 with type 0
            ' produces "ZoneType = 0, ZoneIdCode = 'FFFF', ". Other types leave ZoneIdCode
            ' unchanged.
            If intTmp = 0 Then strSQL &= "ZoneIdCode = 'FFFF', "

            strSQL &= "ZoneEntryDelayType = " & CType(cboZoneEntryDelayType(intZoneNum).SelectedItem, ListItemNumeric).Value.ToString & ", "
            ' Combo codes are written as numbers. The check-box clauses that follow write
            ' Boolean.ToString, that is True or False, directly into the statement, as in
            ' "ZoneLockout = True, ".
            strSQL &= "ZoneVibrationSensitivityValue = " & CType(cboZoneVibrationSensitivityValue(intZoneNum).SelectedItem, ListItemNumeric).Value.ToString & ", "

            ' Zone Two Trigger
            strSQL &= "ZoneTwoTrigger = " & chkZoneTwoTrigger(intZoneNum).Checked.ToString & ", "

            ' Zone Lockout
            strSQL &= "ZoneLockout = " & chkZoneLockout(intZoneNum).Checked.ToString & ", "

            ' Zone operate Area 1
            strSQL &= "ZoneOperateArea1 = " & chkZoneOperateArea1(intZoneNum).Checked.ToString & ", "

            ' Zone operate Area 2
            strSQL &= "ZoneOperateArea2 = " & chkZoneOperateArea2(intZoneNum).Checked.ToString & ", "

            'Zone Operate in Monitor Mode
            strSQL &= "ZoneOperateMonitor = " & chkZoneOperateMonitor(intZoneNum).Checked.ToString & ", "

            ' Zone operate 24 Hours
            strSQL &= "ZoneOperate24Hours = " & chkZoneOperate24Hours(intZoneNum).Checked.ToString & ", "

            ' Zone operate Day
            strSQL &= "ZoneOperateDay = " & chkZoneOperateDay(intZoneNum).Checked.ToString & ", "

            ' Zone Output Reset
            strSQL &= "ZoneOutputReset = " & chkZoneOutputReset(intZoneNum).Checked.ToString & ", "

            ' Zone Output Strobe
            strSQL &= "ZoneOutputStrobe = " & chkZoneOutputStrobe(intZoneNum).Checked.ToString & ", "

            ' Zone Output Sonalert
            strSQL &= "ZoneOutputSonalert = " & chkZoneOutputSonalert(intZoneNum).Checked.ToString & ", "

            ' Zone Output Siren
            strSQL &= "ZoneOutputSiren = " & chkZoneOutputSiren(intZoneNum).Checked.ToString & ", "

            ' Zone Output Auxilary 1
            strSQL &= "ZoneOutputAuxilary1 = " & chkZoneOutputAuxilary1(intZoneNum).Checked.ToString & ", "

            ' Zone Output Auxilary 2
            strSQL &= "ZoneOutputAuxilary2 = " & chkZoneOutputAuxilary2(intZoneNum).Checked.ToString & ", "

            ' Zone Report Supervisory
            strSQL &= "ZoneReportSupervisory = " & chkZoneReportSupervisory(intZoneNum).Checked.ToString & ", "

            ' Zone Report Alarm
            strSQL &= "ZoneReportAlarm = " & chkZoneReportAlarm(intZoneNum).Checked.ToString & ", "

            ' Zone Report Restore
            strSQL &= "ZoneReportRestore = " & chkZoneReportRestore(intZoneNum).Checked.ToString & ", "

            ' Zone Report Multiple
            strSQL &= "ZoneReportMultiple = " & chkZoneReportMultiple(intZoneNum).Checked.ToString & ", "

            'new v3.0.4.0
            If cCustomer.Version >= 100 Then
                ' Zone Alarm by SMS
                strSQL &= "ZoneReportAlarmSMS = " & chkZoneReportAlarmSMS(intZoneNum).Checked.ToString & ", "

                ' Zone Restore by SMS
                strSQL &= "ZoneReportRestoreSMS = " & chkZoneReportRestoreSMS(intZoneNum).Checked.ToString & ", "
            End If

            ' These are the same tests as in CreatePageControls, so only created controls are
            ' read, and columns without a control keep their stored values.
            If cCustomer.Version >= 50 OrElse intNumberOfZones = 16 Then

                ' Zone No Memory Warning
                ' only zones 1-8 have no memory warning option
                If intZoneNum <= 8 Then
                    strSQL &= "ZoneNoMemoryWarning = " & chkZoneNoMemoryWarning(intZoneNum).Checked.ToString & ", "
                End If

                ' Zone Xpander Follower
                strSQL &= "ZoneXpandFollower = " & chkZoneXpandFollower(intZoneNum).Checked.ToString & ", "
                strSQL &= "ZoneXpandLatch = " & chkZoneXpandLatch(intZoneNum).Checked.ToString & ", "

                ' Zone Input Enable
                If cCustomer.Version >= 50 OrElse cCustomer.ProductModel = LorroTix.ProductModels.D16xCBus Then
                    strSQL &= "ZoneInputEnable = " & chkZoneInputEnable(intZoneNum).Checked.ToString & ", "
                End If
            End If

            ' Zone Report to Client 2
            strSQL &= "ZoneReportToClient2 = " & chkZoneReportToClient2(intZoneNum).Checked.ToString
            ' Every clause above ends in ", ", and ZoneReportToClient2 is appended last without
            ' one, so the SET list closes cleanly before WHERE; any new column must be added
            ' before it. The key is the customer and the zone number, giving for example "...
            ' WHERE CustomerID = 12 AND ZoneNumber = 3".
            strSQL &= " WHERE CustomerID = " & cCustomer.CustomerID.ToString & " AND ZoneNumber = " & intZoneNum.ToString

            ' Statements are only collected here; nothing is sent until every zone has been built.
            lstSQL.Add(strSQL)
        Next

        ' Write to database
        If clsDatabase.ExecuteSQLStatements(lstSQL) = False Then
            ' The message is the only signal of failure. SaveFormData clears the dirty flag after
            ' this returns, whatever the result.
            MsgBox("Update Failed.", MsgBoxStyle.Critical, "Update")
            Exit Sub
        End If

    End Sub

#Region " Form Control changes "

    ''' <summary>
    ''' Colours each control whose option flag is set in CheckData.OptionsChanged: combos turn
    ''' LightCoral and check boxes turn Red. The flags sit in blocks of 16, one per zone, so each
    ''' index is the block start plus zone - 1; zone 3's type, for example, is flag 1624 + 2 = 1626.
    ''' The same Version and model tests guard the optional controls.
    ''' </summary>
    Private Sub CheckChanges()
        ' The flags are read once and indexed by absolute option number, so the array must reach
        ' at least the highest block used here.
        Dim OptChanged() As Boolean = CheckData.OptionsChanged
        Dim i As Integer
        ' Blocks are 16 wide even on 8-zone pages, where only the first 8 flags of each block are
        ' read.
        For i = 1 To intNumberOfZones
            ' Zone Type
            If OptChanged(1624 + i - 1) Then cboZoneType(i).BackColor = Color.LightCoral
            ' Zone Vibration Sensitivity Value
            If OptChanged(1216 + i - 1) Then cboZoneVibrationSensitivityValue(i).BackColor = Color.LightCoral
            ' Zone Entry Delay Type
            If OptChanged(1248 + i - 1) Then cboZoneEntryDelayType(i).BackColor = Color.LightCoral
            ' Zone Two Trigger
            If OptChanged(1232 + i - 1) Then chkZoneTwoTrigger(i).BackColor = Color.Red
            ' Zone Lock Out
            If OptChanged(1264 + i - 1) Then chkZoneLockout(i).BackColor = Color.Red
            ' Zone Operate in Area 1
            If OptChanged(1280 + i - 1) Then chkZoneOperateArea1(i).BackColor = Color.Red
            ' Zone Operate in Area 2
            If OptChanged(1296 + i - 1) Then chkZoneOperateArea2(i).BackColor = Color.Red
            ' Zone operate in Monitor Mode
            If OptChanged(1312 + i - 1) Then chkZoneOperateMonitor(i).BackColor = Color.Red
            ' Zone Operate in 24 Hours Mode
            If OptChanged(1328 + i - 1) Then chkZoneOperate24Hours(i).BackColor = Color.Red
            ' Zone Operate in Day Mode
            If OptChanged(1344 + i - 1) Then chkZoneOperateDay(i).BackColor = Color.Red
            ' Zone Output Reset
            If OptChanged(1360 + i - 1) Then chkZoneOutputReset(i).BackColor = Color.Red
            ' Zone Output Strobe
            If OptChanged(1376 + i - 1) Then chkZoneOutputStrobe(i).BackColor = Color.Red
            ' Zone Output Sonalert
            If OptChanged(1392 + i - 1) Then chkZoneOutputSonalert(i).BackColor = Color.Red
            ' Zone Output Siren
            If OptChanged(1408 + i - 1) Then chkZoneOutputSiren(i).BackColor = Color.Red
            ' Zone Output Auxilary 1
            If OptChanged(1424 + i - 1) Then chkZoneOutputAuxilary1(i).BackColor = Color.Red
            ' Zone Output Auxilary 2
            If OptChanged(1440 + i - 1) Then chkZoneOutputAuxilary2(i).BackColor = Color.Red

            ' Zone Report Supervisory
            If OptChanged(1520 + i - 1) Then
                ' Supervisory uses the block at 1520, which lies after the Client 2 block, so the
                ' block order does not follow the order on screen.
                chkZoneReportSupervisory(i).BackColor = Color.Red
            End If
            ' Zone Report Alarm
            If OptChanged(1456 + i - 1) Then chkZoneReportAlarm(i).BackColor = Color.Red
            ' Zone Report Restore
            If OptChanged(1472 + i - 1) Then
                chkZoneReportRestore(i).BackColor = Color.Red
            End If
            ' Zone Report Multiple
            If OptChanged(1488 + i - 1) Then chkZoneReportMultiple(i).BackColor = Color.Red
            ' Zone Report to Client 2
            If OptChanged(1504 + i - 1) Then chkZoneReportToClient2(i).BackColor = Color.Red

            'new v3.0.4.0
            If cCustomer.Version >= 100 Then
                ' Zone Alarms by SMS
                If OptChanged(1536 + i - 1) Then chkZoneReportAlarmSMS(i).BackColor = Color.Red

                ' Zone Restore by SMS
                If OptChanged(1552 + i - 1) Then chkZoneReportRestoreSMS(i).BackColor = Color.Red
            End If

            ' The no-memory-warning test sits inside this block, so slots 9 to 16, which hold
            ' Nothing, are never touched.
            If cCustomer.Version >= 50 OrElse intNumberOfZones = 16 Then

                ' Zone Xpander Follower
                If OptChanged(1568 + i - 1) Then chkZoneXpandFollower(i).BackColor = Color.Red

                ' Zone Xpander Latch
                If OptChanged(1584 + i - 1) Then chkZoneXpandLatch(i).BackColor = Color.Red

                ' Zone No Memory Warning
                ' only zones 1-8 have no memory warning option
                If i <= 8 Then
                    If OptChanged(1616 + i - 1) Then chkZoneNoMemoryWarning(i).BackColor = Color.Red
                End If

            End If

            ' Zone Input Enable
            If cCustomer.Version >= 50 OrElse cCustomer.ProductModel = LorroTix.ProductModels.D16xCBus Then
                ' Input enable is tested here, outside the expander block, with its own Version
                ' and model condition.
                If OptChanged(1600 + i - 1) Then chkZoneInputEnable(i).BackColor = Color.Red
            End If
        Next i

        If cCustomer.Version >= 50 OrElse cCustomer.ProductModel = LorroTix.ProductModels.D16xCBus Then
            ' The flag at index 2 also marks zone 8's input-enable box, independently of that
            ' zone's per-zone flag at 1607.
            If OptChanged(2) Then chkZoneInputEnable(8).BackColor = Color.Red
        End If

    End Sub

#End Region

#End Region

#Region " Save Form Data "

    ''' <summary>
    ''' Called from outside the page to save it. It writes only when some control has been validated
    ''' since the last save.
    ''' </summary>
    Friend Sub SaveFormData()

        ' Validate raises validation for the focused control, so an edit the user has not yet left
        ' still fires Validated and sets blnDataChanged before the test below.
        Me.Validate() ' force validation so can check for changes

        ' A single changed control causes every zone to be rewritten.
        If blnDataChanged Then UpdateDatabase()

        'Reset flag
        blnDataChanged = False

    End Sub

#End Region

#Region " Common Code for Validated Control "

    ''' <summary>
    ''' Shared Validated handler for every zone control. It does not compare old and new values, so
    ''' leaving a control after it had focus counts as a change.
    ''' </summary>
    Private Sub ControlValidated( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        )

        blnDataChanged = True

    End Sub

    ''' <summary>
    ''' Makes Operate24Hours exclusive. Ticking it clears Area1, Area2, Monitor and Day for the same
    ''' zone, and ticking any of those clears 24Hours; unticking does nothing. For example, if zone
    ''' 3 has 24Hours ticked, ticking its Area1 box clears zone 3's 24Hours box.
    ''' </summary>
    Sub CheckRules(ByVal sender As Object, ByVal e As EventArgs)
        ' Call this sub if you need to check if two controls are checked or not
        ' when this control is being checked
        ' Set Tag property of Calling checkbox to an integer that would identify two controls in the child frame to be checked
        'This works fork occurrences where checking one control makes the other uncheckable
        ' one function for both child and parent frames

        If blnCheckRules = False Then Exit Sub 'only run if checkrule is true

        ' Only the operate boxes are wired to this handler, and each carries its zone number in
        ' Tag.
        chkCheckBox = CType(sender, CheckBox)
        ' Tag holds the zone number stored as an Integer in CreatePageControls.
        Dim i As Integer = CType(chkCheckBox.Tag, Integer)

        If chkCheckBox.Checked Then
            ' Cleared while this method changes other boxes, because each assignment raises
            ' CheckedChanged. This keeps those nested calls from running the rules again.
            blnCheckRules = False
            ' The expected name is rebuilt from the Tag to tell the 24-hour box apart from the
            ' zone's other operate boxes.
            If chkCheckBox.Name = "chkZone" & i.ToString & "Operate24Hours" Then
                chkZoneOperateArea1(i).Checked = False
                chkZoneOperateArea2(i).Checked = False
                chkZoneOperateMonitor(i).Checked = False
                chkZoneOperateDay(i).Checked = False
            Else
                ' Any of Area1, Area2, Monitor or Day lands here and clears only the 24-hour box.
                chkZoneOperate24Hours(i).Checked = False
            End If
            ' Turned back on so the next click by the user is checked.
            blnCheckRules = True
        End If
    End Sub

#End Region

#Region " Public Events "

    ''' <summary>
    ''' Declares an event that carries a clsD8_D16.ProductOption and its value to handlers outside
    ''' the page.
    ''' </summary>
    Friend Event SharedOptionChanged(ByVal ChangedOption As clsD8_D16.ProductOption, ByVal OptionValue As Object)

#End Region

End Class
