Partial Class pageD24Main
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.chkLockoutTamperRadio = New System.Windows.Forms.CheckBox()
        Me.chkLockoutTamperPanel = New System.Windows.Forms.CheckBox()
        Me.lblSystemRadioAux = New System.Windows.Forms.Label()
        Me.lblAlarmGroup = New System.Windows.Forms.Label()
        Me.lblExcludable = New System.Windows.Forms.Label()
        Me.lblLockout = New System.Windows.Forms.Label()
        Me.lblPowerMainsFail = New System.Windows.Forms.Label()
        Me.lblPowerBatteryLow = New System.Windows.Forms.Label()
        Me.lblPowerSupplyVoltageLow = New System.Windows.Forms.Label()
        Me.lblPowerZoneVoltageLow = New System.Windows.Forms.Label()
        Me.lblPowerRadioDeviceBatteryLow = New System.Windows.Forms.Label()
        Me.lblPowerRadioKeyBatteryLow = New System.Windows.Forms.Label()
        Me.lblSystemSupervisionFail = New System.Windows.Forms.Label()
        Me.lblTamperZones = New System.Windows.Forms.Label()
        Me.lblSystemMedicalAlarm = New System.Windows.Forms.Label()
        Me.lblTamperPanel = New System.Windows.Forms.Label()
        Me.lblTamperRadio = New System.Windows.Forms.Label()
        Me.lblSystemKeyswitch = New System.Windows.Forms.Label()
        Me.lblSystemPhoneLineFail = New System.Windows.Forms.Label()
        Me.lblSystemBusFail = New System.Windows.Forms.Label()
        Me.lblSystemPanelFail = New System.Windows.Forms.Label()
        Me.lblSystemDuressAlarm = New System.Windows.Forms.Label()
        Me.lblSystemPanicAlarm = New System.Windows.Forms.Label()
        Me.lblSystemCodeAlarm = New System.Windows.Forms.Label()
        Me.lblMainEntryDelay = New System.Windows.Forms.Label()
        Me.lblMainExitDelay = New System.Windows.Forms.Label()
        Me.lblSirenResetTime = New System.Windows.Forms.Label()
        Me.lblDuressPrefixNo = New System.Windows.Forms.Label()
        Me.lblTimerPulseDelay = New System.Windows.Forms.Label()
        Me.lblCodeRetryLimit = New System.Windows.Forms.Label()
        Me.lblMedicalDelay = New System.Windows.Forms.Label()
        Me.lblTimerPulseDuration = New System.Windows.Forms.Label()
        Me.lblAlarmSpecialTimer1 = New System.Windows.Forms.Label()
        Me.lblArea1EntryDelay = New System.Windows.Forms.Label()
        Me.lblArea2EntryDelay = New System.Windows.Forms.Label()
        Me.lblArea3EntryDelay = New System.Windows.Forms.Label()
        Me.lblArea1ExitDelay = New System.Windows.Forms.Label()
        Me.lblArea2ExitDelay = New System.Windows.Forms.Label()
        Me.lblArea3ExitDelay = New System.Windows.Forms.Label()
        Me.lblRadioSupervisionTime = New System.Windows.Forms.Label()
        Me.txtTimerPulseDuration = New System.Windows.Forms.TextBox()
        Me.chkAux1ArmedOutput = New System.Windows.Forms.CheckBox()
        Me.txtAlarmSpecialTimer1 = New System.Windows.Forms.TextBox()
        Me.chkEnableTwoButton = New System.Windows.Forms.CheckBox()
        Me.chkZoneWarning = New System.Windows.Forms.CheckBox()
        Me.chkShortcutArming = New System.Windows.Forms.CheckBox()
        Me.chkShortcutExclude = New System.Windows.Forms.CheckBox()
        Me.chkEnableDialler = New System.Windows.Forms.CheckBox()
        Me.chkEnableRadio = New System.Windows.Forms.CheckBox()
        Me.chkKeyswitchUnrestricted = New System.Windows.Forms.CheckBox()
        Me.txtArea1EntryDelay = New System.Windows.Forms.TextBox()
        Me.txtArea2EntryDelay = New System.Windows.Forms.TextBox()
        Me.txtArea3EntryDelay = New System.Windows.Forms.TextBox()
        Me.txtArea1ExitDelay = New System.Windows.Forms.TextBox()
        Me.txtArea2ExitDelay = New System.Windows.Forms.TextBox()
        Me.txtArea3ExitDelay = New System.Windows.Forms.TextBox()
        Me.chkEnableOutputExpander = New System.Windows.Forms.CheckBox()
        Me.txtRadioSupervisionTime = New System.Windows.Forms.TextBox()
        Me.btnDefaultPanelOptions = New System.Windows.Forms.Button()
        Me.txtAlarmSystemRadioAux = New System.Windows.Forms.TextBox()
        Me.chkExcludeSystemRadioAux = New System.Windows.Forms.CheckBox()
        Me.chkLockoutSystemRadioAux = New System.Windows.Forms.CheckBox()
        Me.chkLockoutTamperExternal = New System.Windows.Forms.CheckBox()
        Me.txtAlarmSystemSupervisionFail = New System.Windows.Forms.TextBox()
        Me.chkExcludeSystemSupervisionFail = New System.Windows.Forms.CheckBox()
        Me.chkLockoutSystemSupervisionFail = New System.Windows.Forms.CheckBox()
        Me.txtAlarmTamperZones = New System.Windows.Forms.TextBox()
        Me.chkExcludeTamperZones = New System.Windows.Forms.CheckBox()
        Me.chkLockoutTamperZones = New System.Windows.Forms.CheckBox()
        Me.txtAlarmSystemMedicalAlarm = New System.Windows.Forms.TextBox()
        Me.txtAlarmTamperExternal = New System.Windows.Forms.TextBox()
        Me.txtAlarmTamperPanel = New System.Windows.Forms.TextBox()
        Me.txtAlarmTamperRadio = New System.Windows.Forms.TextBox()
        Me.txtAlarmSystemKeyswitch = New System.Windows.Forms.TextBox()
        Me.txtAlarmSystemPhoneLineFail = New System.Windows.Forms.TextBox()
        Me.txtAlarmSystemBusFail = New System.Windows.Forms.TextBox()
        Me.txtAlarmSystemPanelFail = New System.Windows.Forms.TextBox()
        Me.txtAlarmSystemDuressAlarm = New System.Windows.Forms.TextBox()
        Me.txtAlarmSystemPanicAlarm = New System.Windows.Forms.TextBox()
        Me.txtAlarmSystemCodeAlarm = New System.Windows.Forms.TextBox()
        Me.txtAlarmPowerMainsFail = New System.Windows.Forms.TextBox()
        Me.txtAlarmPowerBatteryLow = New System.Windows.Forms.TextBox()
        Me.txtAlarmPowerSupplyVoltageLow = New System.Windows.Forms.TextBox()
        Me.txtAlarmPowerZoneVoltageLow = New System.Windows.Forms.TextBox()
        Me.txtAlarmPowerRadioDeviceBatteryLow = New System.Windows.Forms.TextBox()
        Me.txtAlarmPowerRadioKeyBatteryLow = New System.Windows.Forms.TextBox()
        Me.chkExcludePowerRadioDeviceBatteryLow = New System.Windows.Forms.CheckBox()
        Me.chkExcludeSystemMedicalAlarm = New System.Windows.Forms.CheckBox()
        Me.chkExcludePowerZoneVoltageLow = New System.Windows.Forms.CheckBox()
        Me.chkExcludePowerSupplyVoltageLow = New System.Windows.Forms.CheckBox()
        Me.chkExcludePowerBatteryLow = New System.Windows.Forms.CheckBox()
        Me.chkExcludePowerRadioKeyBatteryLow = New System.Windows.Forms.CheckBox()
        Me.chkExcludePowerMainsFail = New System.Windows.Forms.CheckBox()
        Me.chkExcludeSystemCodeAlarm = New System.Windows.Forms.CheckBox()
        Me.chkExcludeSystemPanicAlarm = New System.Windows.Forms.CheckBox()
        Me.chkExcludeSystemDuressAlarm = New System.Windows.Forms.CheckBox()
        Me.chkExcludeSystemPanelFail = New System.Windows.Forms.CheckBox()
        Me.chkExcludeSystemBusFail = New System.Windows.Forms.CheckBox()
        Me.chkExcludeSystemPhoneLineFail = New System.Windows.Forms.CheckBox()
        Me.chkExcludeSystemKeyswitch = New System.Windows.Forms.CheckBox()
        Me.chkExcludeTamperRadio = New System.Windows.Forms.CheckBox()
        Me.chkExcludeTamperPanel = New System.Windows.Forms.CheckBox()
        Me.chkExcludeTamperExternal = New System.Windows.Forms.CheckBox()
        Me.chkLockoutPowerRadioKeyBatteryLow = New System.Windows.Forms.CheckBox()
        Me.chkLockoutPowerRadioDeviceBatteryLow = New System.Windows.Forms.CheckBox()
        Me.chkLockoutPowerZoneVoltageLow = New System.Windows.Forms.CheckBox()
        Me.chkLockoutPowerSupplyVoltageLow = New System.Windows.Forms.CheckBox()
        Me.chkLockoutPowerBatteryLow = New System.Windows.Forms.CheckBox()
        Me.chkLockoutPowerMainsFail = New System.Windows.Forms.CheckBox()
        Me.chkLockoutSystemCodeAlarm = New System.Windows.Forms.CheckBox()
        Me.chkLockoutSystemMedicalAlarm = New System.Windows.Forms.CheckBox()
        Me.chkLockoutSystemPanicAlarm = New System.Windows.Forms.CheckBox()
        Me.chkLockoutSystemDuressAlarm = New System.Windows.Forms.CheckBox()
        Me.chkLockoutSystemPanelFail = New System.Windows.Forms.CheckBox()
        Me.chkLockoutSystemBusFail = New System.Windows.Forms.CheckBox()
        Me.chkLockoutSystemPhoneLineFail = New System.Windows.Forms.CheckBox()
        Me.chkLockoutSystemKeyswitch = New System.Windows.Forms.CheckBox()
        Me.txtMainEntryDelay = New System.Windows.Forms.TextBox()
        Me.txtMainExitDelay = New System.Windows.Forms.TextBox()
        Me.txtSirenResetTime = New System.Windows.Forms.TextBox()
        Me.chkDisableZoneTamper = New System.Windows.Forms.CheckBox()
        Me.txtDuressPrefixNo = New System.Windows.Forms.TextBox()
        Me.txtTimerPulseDelay = New System.Windows.Forms.TextBox()
        Me.chkChirpSirenOnKSArm = New System.Windows.Forms.CheckBox()
        Me.chkEntryBeeps = New System.Windows.Forms.CheckBox()
        Me.chkNoAutoExclude = New System.Windows.Forms.CheckBox()
        Me.txtCodeRetryLimit = New System.Windows.Forms.TextBox()
        Me.txtMedicalDelay = New System.Windows.Forms.TextBox()
        Me.lblTamperExternal = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'chkLockoutTamperRadio
        '
        Me.chkLockoutTamperRadio.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkLockoutTamperRadio.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkLockoutTamperRadio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLockoutTamperRadio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkLockoutTamperRadio.Location = New System.Drawing.Point(654, 111)
        Me.chkLockoutTamperRadio.Name = "chkLockoutTamperRadio"
        Me.chkLockoutTamperRadio.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkLockoutTamperRadio.Size = New System.Drawing.Size(16, 16)
        Me.chkLockoutTamperRadio.TabIndex = 39
        Me.chkLockoutTamperRadio.UseVisualStyleBackColor = False
        '
        'chkLockoutTamperPanel
        '
        Me.chkLockoutTamperPanel.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkLockoutTamperPanel.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkLockoutTamperPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLockoutTamperPanel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkLockoutTamperPanel.Location = New System.Drawing.Point(654, 71)
        Me.chkLockoutTamperPanel.Name = "chkLockoutTamperPanel"
        Me.chkLockoutTamperPanel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkLockoutTamperPanel.Size = New System.Drawing.Size(16, 16)
        Me.chkLockoutTamperPanel.TabIndex = 33
        Me.chkLockoutTamperPanel.UseVisualStyleBackColor = False
        '
        'lblSystemRadioAux
        '
        Me.lblSystemRadioAux.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSystemRadioAux.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSystemRadioAux.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSystemRadioAux.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSystemRadioAux.Location = New System.Drawing.Point(494, 316)
        Me.lblSystemRadioAux.Name = "lblSystemRadioAux"
        Me.lblSystemRadioAux.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSystemRadioAux.Size = New System.Drawing.Size(150, 18)
        Me.lblSystemRadioAux.TabIndex = 407
        Me.lblSystemRadioAux.Text = "0: Radio Auxilary"
        Me.lblSystemRadioAux.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAlarmGroup
        '
        Me.lblAlarmGroup.BackColor = System.Drawing.SystemColors.Control
        Me.lblAlarmGroup.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAlarmGroup.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAlarmGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlarmGroup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAlarmGroup.Location = New System.Drawing.Point(704, 11)
        Me.lblAlarmGroup.Name = "lblAlarmGroup"
        Me.lblAlarmGroup.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAlarmGroup.Size = New System.Drawing.Size(42, 30)
        Me.lblAlarmGroup.TabIndex = 406
        Me.lblAlarmGroup.Text = "Output Group"
        Me.lblAlarmGroup.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblExcludable
        '
        Me.lblExcludable.BackColor = System.Drawing.SystemColors.Control
        Me.lblExcludable.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblExcludable.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblExcludable.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExcludable.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblExcludable.Location = New System.Drawing.Point(454, 11)
        Me.lblExcludable.Name = "lblExcludable"
        Me.lblExcludable.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblExcludable.Size = New System.Drawing.Size(190, 16)
        Me.lblExcludable.TabIndex = 405
        Me.lblExcludable.Text = "P302E, P303E, P304E: Excludable"
        '
        'lblLockout
        '
        Me.lblLockout.BackColor = System.Drawing.SystemColors.Control
        Me.lblLockout.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLockout.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLockout.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLockout.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLockout.Location = New System.Drawing.Point(474, 31)
        Me.lblLockout.Name = "lblLockout"
        Me.lblLockout.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLockout.Size = New System.Drawing.Size(170, 16)
        Me.lblLockout.TabIndex = 278
        Me.lblLockout.Text = "P292E, P293E, P294E: Lockout"
        '
        'lblPowerMainsFail
        '
        Me.lblPowerMainsFail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPowerMainsFail.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPowerMainsFail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPowerMainsFail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPowerMainsFail.Location = New System.Drawing.Point(494, 341)
        Me.lblPowerMainsFail.Name = "lblPowerMainsFail"
        Me.lblPowerMainsFail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPowerMainsFail.Size = New System.Drawing.Size(150, 18)
        Me.lblPowerMainsFail.TabIndex = 404
        Me.lblPowerMainsFail.Text = "1: Mains Fail"
        Me.lblPowerMainsFail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPowerBatteryLow
        '
        Me.lblPowerBatteryLow.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPowerBatteryLow.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPowerBatteryLow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPowerBatteryLow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPowerBatteryLow.Location = New System.Drawing.Point(494, 361)
        Me.lblPowerBatteryLow.Name = "lblPowerBatteryLow"
        Me.lblPowerBatteryLow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPowerBatteryLow.Size = New System.Drawing.Size(150, 18)
        Me.lblPowerBatteryLow.TabIndex = 403
        Me.lblPowerBatteryLow.Text = "2: Battery Low"
        Me.lblPowerBatteryLow.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPowerSupplyVoltageLow
        '
        Me.lblPowerSupplyVoltageLow.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPowerSupplyVoltageLow.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPowerSupplyVoltageLow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPowerSupplyVoltageLow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPowerSupplyVoltageLow.Location = New System.Drawing.Point(494, 381)
        Me.lblPowerSupplyVoltageLow.Name = "lblPowerSupplyVoltageLow"
        Me.lblPowerSupplyVoltageLow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPowerSupplyVoltageLow.Size = New System.Drawing.Size(150, 18)
        Me.lblPowerSupplyVoltageLow.TabIndex = 402
        Me.lblPowerSupplyVoltageLow.Text = "3: Supply Voltage Low"
        Me.lblPowerSupplyVoltageLow.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPowerZoneVoltageLow
        '
        Me.lblPowerZoneVoltageLow.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPowerZoneVoltageLow.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPowerZoneVoltageLow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPowerZoneVoltageLow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPowerZoneVoltageLow.Location = New System.Drawing.Point(494, 401)
        Me.lblPowerZoneVoltageLow.Name = "lblPowerZoneVoltageLow"
        Me.lblPowerZoneVoltageLow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPowerZoneVoltageLow.Size = New System.Drawing.Size(150, 18)
        Me.lblPowerZoneVoltageLow.TabIndex = 401
        Me.lblPowerZoneVoltageLow.Text = "4: Zone Voltage Low"
        Me.lblPowerZoneVoltageLow.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPowerRadioDeviceBatteryLow
        '
        Me.lblPowerRadioDeviceBatteryLow.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPowerRadioDeviceBatteryLow.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPowerRadioDeviceBatteryLow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPowerRadioDeviceBatteryLow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPowerRadioDeviceBatteryLow.Location = New System.Drawing.Point(494, 421)
        Me.lblPowerRadioDeviceBatteryLow.Name = "lblPowerRadioDeviceBatteryLow"
        Me.lblPowerRadioDeviceBatteryLow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPowerRadioDeviceBatteryLow.Size = New System.Drawing.Size(150, 18)
        Me.lblPowerRadioDeviceBatteryLow.TabIndex = 400
        Me.lblPowerRadioDeviceBatteryLow.Text = "9: Radio Device Battery Low"
        Me.lblPowerRadioDeviceBatteryLow.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPowerRadioKeyBatteryLow
        '
        Me.lblPowerRadioKeyBatteryLow.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPowerRadioKeyBatteryLow.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPowerRadioKeyBatteryLow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPowerRadioKeyBatteryLow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPowerRadioKeyBatteryLow.Location = New System.Drawing.Point(494, 441)
        Me.lblPowerRadioKeyBatteryLow.Name = "lblPowerRadioKeyBatteryLow"
        Me.lblPowerRadioKeyBatteryLow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPowerRadioKeyBatteryLow.Size = New System.Drawing.Size(150, 18)
        Me.lblPowerRadioKeyBatteryLow.TabIndex = 399
        Me.lblPowerRadioKeyBatteryLow.Text = "0: Radio Key Battery Low"
        Me.lblPowerRadioKeyBatteryLow.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSystemSupervisionFail
        '
        Me.lblSystemSupervisionFail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSystemSupervisionFail.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSystemSupervisionFail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSystemSupervisionFail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSystemSupervisionFail.Location = New System.Drawing.Point(494, 296)
        Me.lblSystemSupervisionFail.Name = "lblSystemSupervisionFail"
        Me.lblSystemSupervisionFail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSystemSupervisionFail.Size = New System.Drawing.Size(150, 18)
        Me.lblSystemSupervisionFail.TabIndex = 398
        Me.lblSystemSupervisionFail.Text = "9: Supervision Fail"
        Me.lblSystemSupervisionFail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTamperZones
        '
        Me.lblTamperZones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTamperZones.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTamperZones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTamperZones.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTamperZones.Location = New System.Drawing.Point(494, 91)
        Me.lblTamperZones.Name = "lblTamperZones"
        Me.lblTamperZones.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTamperZones.Size = New System.Drawing.Size(150, 18)
        Me.lblTamperZones.TabIndex = 397
        Me.lblTamperZones.Text = "3: Zone Tamper"
        Me.lblTamperZones.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSystemMedicalAlarm
        '
        Me.lblSystemMedicalAlarm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSystemMedicalAlarm.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSystemMedicalAlarm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSystemMedicalAlarm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSystemMedicalAlarm.Location = New System.Drawing.Point(494, 256)
        Me.lblSystemMedicalAlarm.Name = "lblSystemMedicalAlarm"
        Me.lblSystemMedicalAlarm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSystemMedicalAlarm.Size = New System.Drawing.Size(150, 18)
        Me.lblSystemMedicalAlarm.TabIndex = 396
        Me.lblSystemMedicalAlarm.Text = "7: Medical Alarm"
        Me.lblSystemMedicalAlarm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTamperPanel
        '
        Me.lblTamperPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTamperPanel.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTamperPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTamperPanel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTamperPanel.Location = New System.Drawing.Point(494, 71)
        Me.lblTamperPanel.Name = "lblTamperPanel"
        Me.lblTamperPanel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTamperPanel.Size = New System.Drawing.Size(150, 18)
        Me.lblTamperPanel.TabIndex = 31
        Me.lblTamperPanel.Text = "2: Panel Tamper"
        Me.lblTamperPanel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTamperRadio
        '
        Me.lblTamperRadio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTamperRadio.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTamperRadio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTamperRadio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTamperRadio.Location = New System.Drawing.Point(494, 111)
        Me.lblTamperRadio.Name = "lblTamperRadio"
        Me.lblTamperRadio.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTamperRadio.Size = New System.Drawing.Size(150, 18)
        Me.lblTamperRadio.TabIndex = 393
        Me.lblTamperRadio.Text = "5: Radio Tamper"
        Me.lblTamperRadio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSystemKeyswitch
        '
        Me.lblSystemKeyswitch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSystemKeyswitch.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSystemKeyswitch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSystemKeyswitch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSystemKeyswitch.Location = New System.Drawing.Point(494, 136)
        Me.lblSystemKeyswitch.Name = "lblSystemKeyswitch"
        Me.lblSystemKeyswitch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSystemKeyswitch.Size = New System.Drawing.Size(150, 18)
        Me.lblSystemKeyswitch.TabIndex = 392
        Me.lblSystemKeyswitch.Text = "1: Keyswitch Alarm"
        Me.lblSystemKeyswitch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSystemPhoneLineFail
        '
        Me.lblSystemPhoneLineFail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSystemPhoneLineFail.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSystemPhoneLineFail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSystemPhoneLineFail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSystemPhoneLineFail.Location = New System.Drawing.Point(494, 156)
        Me.lblSystemPhoneLineFail.Name = "lblSystemPhoneLineFail"
        Me.lblSystemPhoneLineFail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSystemPhoneLineFail.Size = New System.Drawing.Size(150, 18)
        Me.lblSystemPhoneLineFail.TabIndex = 391
        Me.lblSystemPhoneLineFail.Text = "2: Phone Line Fail"
        Me.lblSystemPhoneLineFail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSystemBusFail
        '
        Me.lblSystemBusFail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSystemBusFail.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSystemBusFail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSystemBusFail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSystemBusFail.Location = New System.Drawing.Point(494, 176)
        Me.lblSystemBusFail.Name = "lblSystemBusFail"
        Me.lblSystemBusFail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSystemBusFail.Size = New System.Drawing.Size(150, 18)
        Me.lblSystemBusFail.TabIndex = 390
        Me.lblSystemBusFail.Text = "3: Bus Fail"
        Me.lblSystemBusFail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSystemPanelFail
        '
        Me.lblSystemPanelFail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSystemPanelFail.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSystemPanelFail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSystemPanelFail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSystemPanelFail.Location = New System.Drawing.Point(494, 196)
        Me.lblSystemPanelFail.Name = "lblSystemPanelFail"
        Me.lblSystemPanelFail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSystemPanelFail.Size = New System.Drawing.Size(150, 18)
        Me.lblSystemPanelFail.TabIndex = 389
        Me.lblSystemPanelFail.Text = "4: Panel Fault"
        Me.lblSystemPanelFail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSystemDuressAlarm
        '
        Me.lblSystemDuressAlarm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSystemDuressAlarm.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSystemDuressAlarm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSystemDuressAlarm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSystemDuressAlarm.Location = New System.Drawing.Point(494, 216)
        Me.lblSystemDuressAlarm.Name = "lblSystemDuressAlarm"
        Me.lblSystemDuressAlarm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSystemDuressAlarm.Size = New System.Drawing.Size(150, 18)
        Me.lblSystemDuressAlarm.TabIndex = 388
        Me.lblSystemDuressAlarm.Text = "5: Duress Alarm"
        Me.lblSystemDuressAlarm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSystemPanicAlarm
        '
        Me.lblSystemPanicAlarm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSystemPanicAlarm.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSystemPanicAlarm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSystemPanicAlarm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSystemPanicAlarm.Location = New System.Drawing.Point(494, 236)
        Me.lblSystemPanicAlarm.Name = "lblSystemPanicAlarm"
        Me.lblSystemPanicAlarm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSystemPanicAlarm.Size = New System.Drawing.Size(150, 18)
        Me.lblSystemPanicAlarm.TabIndex = 387
        Me.lblSystemPanicAlarm.Text = "6: Panic Alarm"
        Me.lblSystemPanicAlarm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSystemCodeAlarm
        '
        Me.lblSystemCodeAlarm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSystemCodeAlarm.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSystemCodeAlarm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSystemCodeAlarm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSystemCodeAlarm.Location = New System.Drawing.Point(494, 276)
        Me.lblSystemCodeAlarm.Name = "lblSystemCodeAlarm"
        Me.lblSystemCodeAlarm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSystemCodeAlarm.Size = New System.Drawing.Size(150, 18)
        Me.lblSystemCodeAlarm.TabIndex = 386
        Me.lblSystemCodeAlarm.Text = "8: Code Alarm"
        Me.lblSystemCodeAlarm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMainEntryDelay
        '
        Me.lblMainEntryDelay.BackColor = System.Drawing.SystemColors.Control
        Me.lblMainEntryDelay.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMainEntryDelay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMainEntryDelay.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMainEntryDelay.Location = New System.Drawing.Point(24, 56)
        Me.lblMainEntryDelay.Name = "lblMainEntryDelay"
        Me.lblMainEntryDelay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMainEntryDelay.Size = New System.Drawing.Size(158, 18)
        Me.lblMainEntryDelay.TabIndex = 310
        Me.lblMainEntryDelay.Text = "P17(0)E: Main Entry Delay"
        Me.lblMainEntryDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMainExitDelay
        '
        Me.lblMainExitDelay.BackColor = System.Drawing.SystemColors.Control
        Me.lblMainExitDelay.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMainExitDelay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMainExitDelay.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMainExitDelay.Location = New System.Drawing.Point(24, 166)
        Me.lblMainExitDelay.Name = "lblMainExitDelay"
        Me.lblMainExitDelay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMainExitDelay.Size = New System.Drawing.Size(158, 18)
        Me.lblMainExitDelay.TabIndex = 311
        Me.lblMainExitDelay.Text = "P18(0)E: Main Exit Delay"
        Me.lblMainExitDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSirenResetTime
        '
        Me.lblSirenResetTime.BackColor = System.Drawing.SystemColors.Control
        Me.lblSirenResetTime.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSirenResetTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSirenResetTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSirenResetTime.Location = New System.Drawing.Point(24, 236)
        Me.lblSirenResetTime.Name = "lblSirenResetTime"
        Me.lblSirenResetTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSirenResetTime.Size = New System.Drawing.Size(158, 18)
        Me.lblSirenResetTime.TabIndex = 312
        Me.lblSirenResetTime.Text = "P28E: Siren Reset Time"
        Me.lblSirenResetTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDuressPrefixNo
        '
        Me.lblDuressPrefixNo.BackColor = System.Drawing.SystemColors.Control
        Me.lblDuressPrefixNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDuressPrefixNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDuressPrefixNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDuressPrefixNo.Location = New System.Drawing.Point(24, 366)
        Me.lblDuressPrefixNo.Name = "lblDuressPrefixNo"
        Me.lblDuressPrefixNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDuressPrefixNo.Size = New System.Drawing.Size(158, 18)
        Me.lblDuressPrefixNo.TabIndex = 313
        Me.lblDuressPrefixNo.Text = "P97E: Duress Prefix No"
        Me.lblDuressPrefixNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTimerPulseDelay
        '
        Me.lblTimerPulseDelay.BackColor = System.Drawing.SystemColors.Control
        Me.lblTimerPulseDelay.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTimerPulseDelay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimerPulseDelay.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTimerPulseDelay.Location = New System.Drawing.Point(24, 296)
        Me.lblTimerPulseDelay.Name = "lblTimerPulseDelay"
        Me.lblTimerPulseDelay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTimerPulseDelay.Size = New System.Drawing.Size(158, 18)
        Me.lblTimerPulseDelay.TabIndex = 314
        Me.lblTimerPulseDelay.Text = "P94E: Timer Pulse Delay"
        Me.lblTimerPulseDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCodeRetryLimit
        '
        Me.lblCodeRetryLimit.BackColor = System.Drawing.SystemColors.Control
        Me.lblCodeRetryLimit.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCodeRetryLimit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodeRetryLimit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodeRetryLimit.Location = New System.Drawing.Point(24, 346)
        Me.lblCodeRetryLimit.Name = "lblCodeRetryLimit"
        Me.lblCodeRetryLimit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCodeRetryLimit.Size = New System.Drawing.Size(158, 18)
        Me.lblCodeRetryLimit.TabIndex = 315
        Me.lblCodeRetryLimit.Text = "P96E: Code Retry Limit"
        Me.lblCodeRetryLimit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMedicalDelay
        '
        Me.lblMedicalDelay.BackColor = System.Drawing.SystemColors.Control
        Me.lblMedicalDelay.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMedicalDelay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMedicalDelay.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMedicalDelay.Location = New System.Drawing.Point(24, 276)
        Me.lblMedicalDelay.Name = "lblMedicalDelay"
        Me.lblMedicalDelay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMedicalDelay.Size = New System.Drawing.Size(158, 18)
        Me.lblMedicalDelay.TabIndex = 316
        Me.lblMedicalDelay.Text = "P93E: Medical Delay"
        Me.lblMedicalDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTimerPulseDuration
        '
        Me.lblTimerPulseDuration.BackColor = System.Drawing.SystemColors.Control
        Me.lblTimerPulseDuration.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTimerPulseDuration.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimerPulseDuration.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTimerPulseDuration.Location = New System.Drawing.Point(24, 316)
        Me.lblTimerPulseDuration.Name = "lblTimerPulseDuration"
        Me.lblTimerPulseDuration.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTimerPulseDuration.Size = New System.Drawing.Size(158, 18)
        Me.lblTimerPulseDuration.TabIndex = 317
        Me.lblTimerPulseDuration.Text = "P95E: Timer Pulse Duration"
        Me.lblTimerPulseDuration.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAlarmSpecialTimer1
        '
        Me.lblAlarmSpecialTimer1.BackColor = System.Drawing.SystemColors.Control
        Me.lblAlarmSpecialTimer1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAlarmSpecialTimer1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlarmSpecialTimer1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAlarmSpecialTimer1.Location = New System.Drawing.Point(24, 406)
        Me.lblAlarmSpecialTimer1.Name = "lblAlarmSpecialTimer1"
        Me.lblAlarmSpecialTimer1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAlarmSpecialTimer1.Size = New System.Drawing.Size(218, 18)
        Me.lblAlarmSpecialTimer1.TabIndex = 318
        Me.lblAlarmSpecialTimer1.Text = "P42xxE1E: General Purpose Timer Output"
        Me.lblAlarmSpecialTimer1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblArea1EntryDelay
        '
        Me.lblArea1EntryDelay.BackColor = System.Drawing.SystemColors.Control
        Me.lblArea1EntryDelay.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblArea1EntryDelay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArea1EntryDelay.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblArea1EntryDelay.Location = New System.Drawing.Point(24, 76)
        Me.lblArea1EntryDelay.Name = "lblArea1EntryDelay"
        Me.lblArea1EntryDelay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblArea1EntryDelay.Size = New System.Drawing.Size(158, 18)
        Me.lblArea1EntryDelay.TabIndex = 319
        Me.lblArea1EntryDelay.Text = "P171E: Area 1 Entry Delay"
        Me.lblArea1EntryDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblArea2EntryDelay
        '
        Me.lblArea2EntryDelay.BackColor = System.Drawing.SystemColors.Control
        Me.lblArea2EntryDelay.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblArea2EntryDelay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArea2EntryDelay.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblArea2EntryDelay.Location = New System.Drawing.Point(24, 96)
        Me.lblArea2EntryDelay.Name = "lblArea2EntryDelay"
        Me.lblArea2EntryDelay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblArea2EntryDelay.Size = New System.Drawing.Size(158, 18)
        Me.lblArea2EntryDelay.TabIndex = 320
        Me.lblArea2EntryDelay.Text = "P172E: Aera 2 Entry Delay"
        Me.lblArea2EntryDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblArea3EntryDelay
        '
        Me.lblArea3EntryDelay.BackColor = System.Drawing.SystemColors.Control
        Me.lblArea3EntryDelay.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblArea3EntryDelay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArea3EntryDelay.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblArea3EntryDelay.Location = New System.Drawing.Point(24, 116)
        Me.lblArea3EntryDelay.Name = "lblArea3EntryDelay"
        Me.lblArea3EntryDelay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblArea3EntryDelay.Size = New System.Drawing.Size(158, 18)
        Me.lblArea3EntryDelay.TabIndex = 321
        Me.lblArea3EntryDelay.Text = "P173E: Area 3 Entry Delay"
        Me.lblArea3EntryDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblArea1ExitDelay
        '
        Me.lblArea1ExitDelay.BackColor = System.Drawing.SystemColors.Control
        Me.lblArea1ExitDelay.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblArea1ExitDelay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArea1ExitDelay.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblArea1ExitDelay.Location = New System.Drawing.Point(24, 146)
        Me.lblArea1ExitDelay.Name = "lblArea1ExitDelay"
        Me.lblArea1ExitDelay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblArea1ExitDelay.Size = New System.Drawing.Size(158, 18)
        Me.lblArea1ExitDelay.TabIndex = 322
        Me.lblArea1ExitDelay.Text = "P181E: Area 1 Exit Delay"
        Me.lblArea1ExitDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblArea2ExitDelay
        '
        Me.lblArea2ExitDelay.BackColor = System.Drawing.SystemColors.Control
        Me.lblArea2ExitDelay.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblArea2ExitDelay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArea2ExitDelay.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblArea2ExitDelay.Location = New System.Drawing.Point(24, 186)
        Me.lblArea2ExitDelay.Name = "lblArea2ExitDelay"
        Me.lblArea2ExitDelay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblArea2ExitDelay.Size = New System.Drawing.Size(158, 18)
        Me.lblArea2ExitDelay.TabIndex = 323
        Me.lblArea2ExitDelay.Text = "P182E: Area 2 Exit Delay"
        Me.lblArea2ExitDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblArea3ExitDelay
        '
        Me.lblArea3ExitDelay.BackColor = System.Drawing.SystemColors.Control
        Me.lblArea3ExitDelay.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblArea3ExitDelay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArea3ExitDelay.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblArea3ExitDelay.Location = New System.Drawing.Point(24, 206)
        Me.lblArea3ExitDelay.Name = "lblArea3ExitDelay"
        Me.lblArea3ExitDelay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblArea3ExitDelay.Size = New System.Drawing.Size(158, 18)
        Me.lblArea3ExitDelay.TabIndex = 324
        Me.lblArea3ExitDelay.Text = "P183E: Area 3 Exit Delay"
        Me.lblArea3ExitDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRadioSupervisionTime
        '
        Me.lblRadioSupervisionTime.BackColor = System.Drawing.SystemColors.Control
        Me.lblRadioSupervisionTime.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRadioSupervisionTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRadioSupervisionTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRadioSupervisionTime.Location = New System.Drawing.Point(24, 256)
        Me.lblRadioSupervisionTime.Name = "lblRadioSupervisionTime"
        Me.lblRadioSupervisionTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRadioSupervisionTime.Size = New System.Drawing.Size(158, 18)
        Me.lblRadioSupervisionTime.TabIndex = 325
        Me.lblRadioSupervisionTime.Text = "P86E: Radio Supervision Time"
        Me.lblRadioSupervisionTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTimerPulseDuration
        '
        Me.txtTimerPulseDuration.AcceptsReturn = True
        Me.txtTimerPulseDuration.BackColor = System.Drawing.SystemColors.Window
        Me.txtTimerPulseDuration.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTimerPulseDuration.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTimerPulseDuration.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTimerPulseDuration.Location = New System.Drawing.Point(184, 316)
        Me.txtTimerPulseDuration.MaxLength = 3
        Me.txtTimerPulseDuration.Name = "txtTimerPulseDuration"
        Me.txtTimerPulseDuration.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTimerPulseDuration.Size = New System.Drawing.Size(30, 20)
        Me.txtTimerPulseDuration.TabIndex = 13
        Me.txtTimerPulseDuration.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkAux1ArmedOutput
        '
        Me.chkAux1ArmedOutput.BackColor = System.Drawing.SystemColors.Control
        Me.chkAux1ArmedOutput.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkAux1ArmedOutput.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAux1ArmedOutput.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAux1ArmedOutput.Location = New System.Drawing.Point(264, 336)
        Me.chkAux1ArmedOutput.Name = "chkAux1ArmedOutput"
        Me.chkAux1ArmedOutput.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkAux1ArmedOutput.Size = New System.Drawing.Size(195, 16)
        Me.chkAux1ArmedOutput.TabIndex = 28
        Me.chkAux1ArmedOutput.Text = "P34E7E: Aux 1 Armed Output"
        Me.chkAux1ArmedOutput.UseVisualStyleBackColor = False
        '
        'txtAlarmSpecialTimer1
        '
        Me.txtAlarmSpecialTimer1.AcceptsReturn = True
        Me.txtAlarmSpecialTimer1.BackColor = System.Drawing.SystemColors.Window
        Me.txtAlarmSpecialTimer1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAlarmSpecialTimer1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAlarmSpecialTimer1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAlarmSpecialTimer1.Location = New System.Drawing.Point(244, 406)
        Me.txtAlarmSpecialTimer1.MaxLength = 2
        Me.txtAlarmSpecialTimer1.Name = "txtAlarmSpecialTimer1"
        Me.txtAlarmSpecialTimer1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAlarmSpecialTimer1.Size = New System.Drawing.Size(30, 20)
        Me.txtAlarmSpecialTimer1.TabIndex = 16
        Me.txtAlarmSpecialTimer1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkEnableTwoButton
        '
        Me.chkEnableTwoButton.BackColor = System.Drawing.SystemColors.Control
        Me.chkEnableTwoButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkEnableTwoButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEnableTwoButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkEnableTwoButton.Location = New System.Drawing.Point(264, 146)
        Me.chkEnableTwoButton.Name = "chkEnableTwoButton"
        Me.chkEnableTwoButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkEnableTwoButton.Size = New System.Drawing.Size(195, 16)
        Me.chkEnableTwoButton.TabIndex = 20
        Me.chkEnableTwoButton.Text = "P33E1E: Two Button Operation"
        Me.chkEnableTwoButton.UseVisualStyleBackColor = False
        '
        'chkZoneWarning
        '
        Me.chkZoneWarning.BackColor = System.Drawing.SystemColors.Control
        Me.chkZoneWarning.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkZoneWarning.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkZoneWarning.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkZoneWarning.Location = New System.Drawing.Point(264, 356)
        Me.chkZoneWarning.Name = "chkZoneWarning"
        Me.chkZoneWarning.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkZoneWarning.Size = New System.Drawing.Size(195, 16)
        Me.chkZoneWarning.TabIndex = 29
        Me.chkZoneWarning.Text = "P34E8E: Zone Unsealed Warning"
        Me.chkZoneWarning.UseVisualStyleBackColor = False
        '
        'chkShortcutArming
        '
        Me.chkShortcutArming.BackColor = System.Drawing.SystemColors.Control
        Me.chkShortcutArming.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkShortcutArming.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShortcutArming.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkShortcutArming.Location = New System.Drawing.Point(264, 166)
        Me.chkShortcutArming.Name = "chkShortcutArming"
        Me.chkShortcutArming.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkShortcutArming.Size = New System.Drawing.Size(195, 16)
        Me.chkShortcutArming.TabIndex = 21
        Me.chkShortcutArming.Text = "P33E2E: Shortcut Arming"
        Me.chkShortcutArming.UseVisualStyleBackColor = False
        '
        'chkShortcutExclude
        '
        Me.chkShortcutExclude.BackColor = System.Drawing.SystemColors.Control
        Me.chkShortcutExclude.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkShortcutExclude.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShortcutExclude.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkShortcutExclude.Location = New System.Drawing.Point(264, 186)
        Me.chkShortcutExclude.Name = "chkShortcutExclude"
        Me.chkShortcutExclude.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkShortcutExclude.Size = New System.Drawing.Size(195, 16)
        Me.chkShortcutExclude.TabIndex = 22
        Me.chkShortcutExclude.Text = "P33E3E: Shortcut Exclude"
        Me.chkShortcutExclude.UseVisualStyleBackColor = False
        '
        'chkEnableDialler
        '
        Me.chkEnableDialler.BackColor = System.Drawing.SystemColors.Control
        Me.chkEnableDialler.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkEnableDialler.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEnableDialler.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkEnableDialler.Location = New System.Drawing.Point(264, 56)
        Me.chkEnableDialler.Name = "chkEnableDialler"
        Me.chkEnableDialler.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkEnableDialler.Size = New System.Drawing.Size(195, 16)
        Me.chkEnableDialler.TabIndex = 17
        Me.chkEnableDialler.Text = "P82E2E: Enable Dialler"
        Me.chkEnableDialler.UseVisualStyleBackColor = False
        '
        'chkEnableRadio
        '
        Me.chkEnableRadio.BackColor = System.Drawing.SystemColors.Control
        Me.chkEnableRadio.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkEnableRadio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEnableRadio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkEnableRadio.Location = New System.Drawing.Point(264, 76)
        Me.chkEnableRadio.Name = "chkEnableRadio"
        Me.chkEnableRadio.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkEnableRadio.Size = New System.Drawing.Size(195, 16)
        Me.chkEnableRadio.TabIndex = 18
        Me.chkEnableRadio.Text = "P82E3E: Enable Radio"
        Me.chkEnableRadio.UseVisualStyleBackColor = False
        '
        'chkKeyswitchUnrestricted
        '
        Me.chkKeyswitchUnrestricted.BackColor = System.Drawing.SystemColors.Control
        Me.chkKeyswitchUnrestricted.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkKeyswitchUnrestricted.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkKeyswitchUnrestricted.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkKeyswitchUnrestricted.Location = New System.Drawing.Point(264, 236)
        Me.chkKeyswitchUnrestricted.Name = "chkKeyswitchUnrestricted"
        Me.chkKeyswitchUnrestricted.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkKeyswitchUnrestricted.Size = New System.Drawing.Size(195, 16)
        Me.chkKeyswitchUnrestricted.TabIndex = 23
        Me.chkKeyswitchUnrestricted.Text = "P34E1E: Keyswitch Unrestricted"
        Me.chkKeyswitchUnrestricted.UseVisualStyleBackColor = False
        '
        'txtArea1EntryDelay
        '
        Me.txtArea1EntryDelay.AcceptsReturn = True
        Me.txtArea1EntryDelay.BackColor = System.Drawing.SystemColors.Window
        Me.txtArea1EntryDelay.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtArea1EntryDelay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtArea1EntryDelay.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtArea1EntryDelay.Location = New System.Drawing.Point(184, 76)
        Me.txtArea1EntryDelay.MaxLength = 2
        Me.txtArea1EntryDelay.Name = "txtArea1EntryDelay"
        Me.txtArea1EntryDelay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtArea1EntryDelay.Size = New System.Drawing.Size(30, 20)
        Me.txtArea1EntryDelay.TabIndex = 2
        Me.txtArea1EntryDelay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtArea2EntryDelay
        '
        Me.txtArea2EntryDelay.AcceptsReturn = True
        Me.txtArea2EntryDelay.BackColor = System.Drawing.SystemColors.Window
        Me.txtArea2EntryDelay.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtArea2EntryDelay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtArea2EntryDelay.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtArea2EntryDelay.Location = New System.Drawing.Point(184, 96)
        Me.txtArea2EntryDelay.MaxLength = 2
        Me.txtArea2EntryDelay.Name = "txtArea2EntryDelay"
        Me.txtArea2EntryDelay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtArea2EntryDelay.Size = New System.Drawing.Size(30, 20)
        Me.txtArea2EntryDelay.TabIndex = 3
        Me.txtArea2EntryDelay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtArea3EntryDelay
        '
        Me.txtArea3EntryDelay.AcceptsReturn = True
        Me.txtArea3EntryDelay.BackColor = System.Drawing.SystemColors.Window
        Me.txtArea3EntryDelay.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtArea3EntryDelay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtArea3EntryDelay.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtArea3EntryDelay.Location = New System.Drawing.Point(184, 116)
        Me.txtArea3EntryDelay.MaxLength = 2
        Me.txtArea3EntryDelay.Name = "txtArea3EntryDelay"
        Me.txtArea3EntryDelay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtArea3EntryDelay.Size = New System.Drawing.Size(30, 20)
        Me.txtArea3EntryDelay.TabIndex = 4
        Me.txtArea3EntryDelay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtArea1ExitDelay
        '
        Me.txtArea1ExitDelay.AcceptsReturn = True
        Me.txtArea1ExitDelay.BackColor = System.Drawing.SystemColors.Window
        Me.txtArea1ExitDelay.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtArea1ExitDelay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtArea1ExitDelay.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtArea1ExitDelay.Location = New System.Drawing.Point(184, 146)
        Me.txtArea1ExitDelay.MaxLength = 2
        Me.txtArea1ExitDelay.Name = "txtArea1ExitDelay"
        Me.txtArea1ExitDelay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtArea1ExitDelay.Size = New System.Drawing.Size(30, 20)
        Me.txtArea1ExitDelay.TabIndex = 5
        Me.txtArea1ExitDelay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtArea2ExitDelay
        '
        Me.txtArea2ExitDelay.AcceptsReturn = True
        Me.txtArea2ExitDelay.BackColor = System.Drawing.SystemColors.Window
        Me.txtArea2ExitDelay.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtArea2ExitDelay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtArea2ExitDelay.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtArea2ExitDelay.Location = New System.Drawing.Point(184, 186)
        Me.txtArea2ExitDelay.MaxLength = 2
        Me.txtArea2ExitDelay.Name = "txtArea2ExitDelay"
        Me.txtArea2ExitDelay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtArea2ExitDelay.Size = New System.Drawing.Size(30, 20)
        Me.txtArea2ExitDelay.TabIndex = 7
        Me.txtArea2ExitDelay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtArea3ExitDelay
        '
        Me.txtArea3ExitDelay.AcceptsReturn = True
        Me.txtArea3ExitDelay.BackColor = System.Drawing.SystemColors.Window
        Me.txtArea3ExitDelay.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtArea3ExitDelay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtArea3ExitDelay.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtArea3ExitDelay.Location = New System.Drawing.Point(184, 206)
        Me.txtArea3ExitDelay.MaxLength = 2
        Me.txtArea3ExitDelay.Name = "txtArea3ExitDelay"
        Me.txtArea3ExitDelay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtArea3ExitDelay.Size = New System.Drawing.Size(30, 20)
        Me.txtArea3ExitDelay.TabIndex = 8
        Me.txtArea3ExitDelay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkEnableOutputExpander
        '
        Me.chkEnableOutputExpander.BackColor = System.Drawing.SystemColors.Control
        Me.chkEnableOutputExpander.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkEnableOutputExpander.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEnableOutputExpander.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkEnableOutputExpander.Location = New System.Drawing.Point(264, 96)
        Me.chkEnableOutputExpander.Name = "chkEnableOutputExpander"
        Me.chkEnableOutputExpander.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkEnableOutputExpander.Size = New System.Drawing.Size(195, 16)
        Me.chkEnableOutputExpander.TabIndex = 19
        Me.chkEnableOutputExpander.Text = "P82E4E: Enable Output Expander"
        Me.chkEnableOutputExpander.UseVisualStyleBackColor = False
        '
        'txtRadioSupervisionTime
        '
        Me.txtRadioSupervisionTime.AcceptsReturn = True
        Me.txtRadioSupervisionTime.BackColor = System.Drawing.SystemColors.Window
        Me.txtRadioSupervisionTime.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRadioSupervisionTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRadioSupervisionTime.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRadioSupervisionTime.Location = New System.Drawing.Point(184, 256)
        Me.txtRadioSupervisionTime.MaxLength = 2
        Me.txtRadioSupervisionTime.Name = "txtRadioSupervisionTime"
        Me.txtRadioSupervisionTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRadioSupervisionTime.Size = New System.Drawing.Size(30, 20)
        Me.txtRadioSupervisionTime.TabIndex = 10
        Me.txtRadioSupervisionTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnDefaultPanelOptions
        '
        Me.btnDefaultPanelOptions.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnDefaultPanelOptions.Image = My.Resources.Resources.Default16
        Me.btnDefaultPanelOptions.Location = New System.Drawing.Point(24, 8)
        Me.btnDefaultPanelOptions.Name = "btnDefaultPanelOptions"
        Me.btnDefaultPanelOptions.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnDefaultPanelOptions.Size = New System.Drawing.Size(190, 40)
        Me.btnDefaultPanelOptions.TabIndex = 0
        Me.btnDefaultPanelOptions.Text = "P981E: Default Panel Options"
        Me.btnDefaultPanelOptions.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnDefaultPanelOptions.UseVisualStyleBackColor = True
        '
        'txtAlarmSystemRadioAux
        '
        Me.txtAlarmSystemRadioAux.AcceptsReturn = True
        Me.txtAlarmSystemRadioAux.BackColor = System.Drawing.SystemColors.Window
        Me.txtAlarmSystemRadioAux.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAlarmSystemRadioAux.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAlarmSystemRadioAux.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAlarmSystemRadioAux.Location = New System.Drawing.Point(704, 316)
        Me.txtAlarmSystemRadioAux.MaxLength = 2
        Me.txtAlarmSystemRadioAux.Name = "txtAlarmSystemRadioAux"
        Me.txtAlarmSystemRadioAux.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAlarmSystemRadioAux.Size = New System.Drawing.Size(30, 20)
        Me.txtAlarmSystemRadioAux.TabIndex = 71
        Me.txtAlarmSystemRadioAux.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkExcludeSystemRadioAux
        '
        Me.chkExcludeSystemRadioAux.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkExcludeSystemRadioAux.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkExcludeSystemRadioAux.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExcludeSystemRadioAux.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkExcludeSystemRadioAux.Location = New System.Drawing.Point(674, 316)
        Me.chkExcludeSystemRadioAux.Name = "chkExcludeSystemRadioAux"
        Me.chkExcludeSystemRadioAux.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkExcludeSystemRadioAux.Size = New System.Drawing.Size(16, 16)
        Me.chkExcludeSystemRadioAux.TabIndex = 70
        Me.chkExcludeSystemRadioAux.UseVisualStyleBackColor = False
        '
        'chkLockoutSystemRadioAux
        '
        Me.chkLockoutSystemRadioAux.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkLockoutSystemRadioAux.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkLockoutSystemRadioAux.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLockoutSystemRadioAux.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkLockoutSystemRadioAux.Location = New System.Drawing.Point(654, 316)
        Me.chkLockoutSystemRadioAux.Name = "chkLockoutSystemRadioAux"
        Me.chkLockoutSystemRadioAux.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkLockoutSystemRadioAux.Size = New System.Drawing.Size(16, 16)
        Me.chkLockoutSystemRadioAux.TabIndex = 69
        Me.chkLockoutSystemRadioAux.UseVisualStyleBackColor = False
        '
        'chkLockoutTamperExternal
        '
        Me.chkLockoutTamperExternal.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkLockoutTamperExternal.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkLockoutTamperExternal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLockoutTamperExternal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkLockoutTamperExternal.Location = New System.Drawing.Point(654, 51)
        Me.chkLockoutTamperExternal.Name = "chkLockoutTamperExternal"
        Me.chkLockoutTamperExternal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkLockoutTamperExternal.Size = New System.Drawing.Size(16, 16)
        Me.chkLockoutTamperExternal.TabIndex = 30
        Me.chkLockoutTamperExternal.UseVisualStyleBackColor = False
        '
        'txtAlarmSystemSupervisionFail
        '
        Me.txtAlarmSystemSupervisionFail.AcceptsReturn = True
        Me.txtAlarmSystemSupervisionFail.BackColor = System.Drawing.SystemColors.Window
        Me.txtAlarmSystemSupervisionFail.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAlarmSystemSupervisionFail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAlarmSystemSupervisionFail.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAlarmSystemSupervisionFail.Location = New System.Drawing.Point(704, 296)
        Me.txtAlarmSystemSupervisionFail.MaxLength = 2
        Me.txtAlarmSystemSupervisionFail.Name = "txtAlarmSystemSupervisionFail"
        Me.txtAlarmSystemSupervisionFail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAlarmSystemSupervisionFail.Size = New System.Drawing.Size(30, 20)
        Me.txtAlarmSystemSupervisionFail.TabIndex = 68
        Me.txtAlarmSystemSupervisionFail.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkExcludeSystemSupervisionFail
        '
        Me.chkExcludeSystemSupervisionFail.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkExcludeSystemSupervisionFail.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkExcludeSystemSupervisionFail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExcludeSystemSupervisionFail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkExcludeSystemSupervisionFail.Location = New System.Drawing.Point(674, 296)
        Me.chkExcludeSystemSupervisionFail.Name = "chkExcludeSystemSupervisionFail"
        Me.chkExcludeSystemSupervisionFail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkExcludeSystemSupervisionFail.Size = New System.Drawing.Size(16, 16)
        Me.chkExcludeSystemSupervisionFail.TabIndex = 67
        Me.chkExcludeSystemSupervisionFail.UseVisualStyleBackColor = False
        '
        'chkLockoutSystemSupervisionFail
        '
        Me.chkLockoutSystemSupervisionFail.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkLockoutSystemSupervisionFail.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkLockoutSystemSupervisionFail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLockoutSystemSupervisionFail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkLockoutSystemSupervisionFail.Location = New System.Drawing.Point(654, 296)
        Me.chkLockoutSystemSupervisionFail.Name = "chkLockoutSystemSupervisionFail"
        Me.chkLockoutSystemSupervisionFail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkLockoutSystemSupervisionFail.Size = New System.Drawing.Size(16, 16)
        Me.chkLockoutSystemSupervisionFail.TabIndex = 66
        Me.chkLockoutSystemSupervisionFail.UseVisualStyleBackColor = False
        '
        'txtAlarmTamperZones
        '
        Me.txtAlarmTamperZones.AcceptsReturn = True
        Me.txtAlarmTamperZones.BackColor = System.Drawing.SystemColors.Window
        Me.txtAlarmTamperZones.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAlarmTamperZones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAlarmTamperZones.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAlarmTamperZones.Location = New System.Drawing.Point(704, 91)
        Me.txtAlarmTamperZones.MaxLength = 2
        Me.txtAlarmTamperZones.Name = "txtAlarmTamperZones"
        Me.txtAlarmTamperZones.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAlarmTamperZones.Size = New System.Drawing.Size(30, 20)
        Me.txtAlarmTamperZones.TabIndex = 38
        Me.txtAlarmTamperZones.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkExcludeTamperZones
        '
        Me.chkExcludeTamperZones.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkExcludeTamperZones.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkExcludeTamperZones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExcludeTamperZones.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkExcludeTamperZones.Location = New System.Drawing.Point(674, 91)
        Me.chkExcludeTamperZones.Name = "chkExcludeTamperZones"
        Me.chkExcludeTamperZones.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkExcludeTamperZones.Size = New System.Drawing.Size(16, 16)
        Me.chkExcludeTamperZones.TabIndex = 37
        Me.chkExcludeTamperZones.UseVisualStyleBackColor = False
        '
        'chkLockoutTamperZones
        '
        Me.chkLockoutTamperZones.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkLockoutTamperZones.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkLockoutTamperZones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLockoutTamperZones.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkLockoutTamperZones.Location = New System.Drawing.Point(654, 91)
        Me.chkLockoutTamperZones.Name = "chkLockoutTamperZones"
        Me.chkLockoutTamperZones.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkLockoutTamperZones.Size = New System.Drawing.Size(16, 16)
        Me.chkLockoutTamperZones.TabIndex = 36
        Me.chkLockoutTamperZones.UseVisualStyleBackColor = False
        '
        'txtAlarmSystemMedicalAlarm
        '
        Me.txtAlarmSystemMedicalAlarm.AcceptsReturn = True
        Me.txtAlarmSystemMedicalAlarm.BackColor = System.Drawing.SystemColors.Window
        Me.txtAlarmSystemMedicalAlarm.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAlarmSystemMedicalAlarm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAlarmSystemMedicalAlarm.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAlarmSystemMedicalAlarm.Location = New System.Drawing.Point(704, 256)
        Me.txtAlarmSystemMedicalAlarm.MaxLength = 2
        Me.txtAlarmSystemMedicalAlarm.Name = "txtAlarmSystemMedicalAlarm"
        Me.txtAlarmSystemMedicalAlarm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAlarmSystemMedicalAlarm.Size = New System.Drawing.Size(30, 20)
        Me.txtAlarmSystemMedicalAlarm.TabIndex = 62
        Me.txtAlarmSystemMedicalAlarm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAlarmTamperExternal
        '
        Me.txtAlarmTamperExternal.AcceptsReturn = True
        Me.txtAlarmTamperExternal.BackColor = System.Drawing.SystemColors.Window
        Me.txtAlarmTamperExternal.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAlarmTamperExternal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAlarmTamperExternal.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAlarmTamperExternal.Location = New System.Drawing.Point(704, 51)
        Me.txtAlarmTamperExternal.MaxLength = 2
        Me.txtAlarmTamperExternal.Name = "txtAlarmTamperExternal"
        Me.txtAlarmTamperExternal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAlarmTamperExternal.Size = New System.Drawing.Size(30, 20)
        Me.txtAlarmTamperExternal.TabIndex = 32
        Me.txtAlarmTamperExternal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAlarmTamperPanel
        '
        Me.txtAlarmTamperPanel.AcceptsReturn = True
        Me.txtAlarmTamperPanel.BackColor = System.Drawing.SystemColors.Window
        Me.txtAlarmTamperPanel.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAlarmTamperPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAlarmTamperPanel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAlarmTamperPanel.Location = New System.Drawing.Point(704, 71)
        Me.txtAlarmTamperPanel.MaxLength = 2
        Me.txtAlarmTamperPanel.Name = "txtAlarmTamperPanel"
        Me.txtAlarmTamperPanel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAlarmTamperPanel.Size = New System.Drawing.Size(30, 20)
        Me.txtAlarmTamperPanel.TabIndex = 35
        Me.txtAlarmTamperPanel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAlarmTamperRadio
        '
        Me.txtAlarmTamperRadio.AcceptsReturn = True
        Me.txtAlarmTamperRadio.BackColor = System.Drawing.SystemColors.Window
        Me.txtAlarmTamperRadio.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAlarmTamperRadio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAlarmTamperRadio.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAlarmTamperRadio.Location = New System.Drawing.Point(704, 111)
        Me.txtAlarmTamperRadio.MaxLength = 2
        Me.txtAlarmTamperRadio.Name = "txtAlarmTamperRadio"
        Me.txtAlarmTamperRadio.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAlarmTamperRadio.Size = New System.Drawing.Size(30, 20)
        Me.txtAlarmTamperRadio.TabIndex = 41
        Me.txtAlarmTamperRadio.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAlarmSystemKeyswitch
        '
        Me.txtAlarmSystemKeyswitch.AcceptsReturn = True
        Me.txtAlarmSystemKeyswitch.BackColor = System.Drawing.SystemColors.Window
        Me.txtAlarmSystemKeyswitch.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAlarmSystemKeyswitch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAlarmSystemKeyswitch.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAlarmSystemKeyswitch.Location = New System.Drawing.Point(704, 136)
        Me.txtAlarmSystemKeyswitch.MaxLength = 2
        Me.txtAlarmSystemKeyswitch.Name = "txtAlarmSystemKeyswitch"
        Me.txtAlarmSystemKeyswitch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAlarmSystemKeyswitch.Size = New System.Drawing.Size(30, 20)
        Me.txtAlarmSystemKeyswitch.TabIndex = 44
        Me.txtAlarmSystemKeyswitch.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAlarmSystemPhoneLineFail
        '
        Me.txtAlarmSystemPhoneLineFail.AcceptsReturn = True
        Me.txtAlarmSystemPhoneLineFail.BackColor = System.Drawing.SystemColors.Window
        Me.txtAlarmSystemPhoneLineFail.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAlarmSystemPhoneLineFail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAlarmSystemPhoneLineFail.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAlarmSystemPhoneLineFail.Location = New System.Drawing.Point(704, 156)
        Me.txtAlarmSystemPhoneLineFail.MaxLength = 2
        Me.txtAlarmSystemPhoneLineFail.Name = "txtAlarmSystemPhoneLineFail"
        Me.txtAlarmSystemPhoneLineFail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAlarmSystemPhoneLineFail.Size = New System.Drawing.Size(30, 20)
        Me.txtAlarmSystemPhoneLineFail.TabIndex = 47
        Me.txtAlarmSystemPhoneLineFail.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAlarmSystemBusFail
        '
        Me.txtAlarmSystemBusFail.AcceptsReturn = True
        Me.txtAlarmSystemBusFail.BackColor = System.Drawing.SystemColors.Window
        Me.txtAlarmSystemBusFail.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAlarmSystemBusFail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAlarmSystemBusFail.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAlarmSystemBusFail.Location = New System.Drawing.Point(704, 176)
        Me.txtAlarmSystemBusFail.MaxLength = 2
        Me.txtAlarmSystemBusFail.Name = "txtAlarmSystemBusFail"
        Me.txtAlarmSystemBusFail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAlarmSystemBusFail.Size = New System.Drawing.Size(30, 20)
        Me.txtAlarmSystemBusFail.TabIndex = 50
        Me.txtAlarmSystemBusFail.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAlarmSystemPanelFail
        '
        Me.txtAlarmSystemPanelFail.AcceptsReturn = True
        Me.txtAlarmSystemPanelFail.BackColor = System.Drawing.SystemColors.Window
        Me.txtAlarmSystemPanelFail.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAlarmSystemPanelFail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAlarmSystemPanelFail.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAlarmSystemPanelFail.Location = New System.Drawing.Point(704, 196)
        Me.txtAlarmSystemPanelFail.MaxLength = 2
        Me.txtAlarmSystemPanelFail.Name = "txtAlarmSystemPanelFail"
        Me.txtAlarmSystemPanelFail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAlarmSystemPanelFail.Size = New System.Drawing.Size(30, 20)
        Me.txtAlarmSystemPanelFail.TabIndex = 53
        Me.txtAlarmSystemPanelFail.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAlarmSystemDuressAlarm
        '
        Me.txtAlarmSystemDuressAlarm.AcceptsReturn = True
        Me.txtAlarmSystemDuressAlarm.BackColor = System.Drawing.SystemColors.Window
        Me.txtAlarmSystemDuressAlarm.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAlarmSystemDuressAlarm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAlarmSystemDuressAlarm.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAlarmSystemDuressAlarm.Location = New System.Drawing.Point(704, 216)
        Me.txtAlarmSystemDuressAlarm.MaxLength = 2
        Me.txtAlarmSystemDuressAlarm.Name = "txtAlarmSystemDuressAlarm"
        Me.txtAlarmSystemDuressAlarm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAlarmSystemDuressAlarm.Size = New System.Drawing.Size(30, 20)
        Me.txtAlarmSystemDuressAlarm.TabIndex = 56
        Me.txtAlarmSystemDuressAlarm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAlarmSystemPanicAlarm
        '
        Me.txtAlarmSystemPanicAlarm.AcceptsReturn = True
        Me.txtAlarmSystemPanicAlarm.BackColor = System.Drawing.SystemColors.Window
        Me.txtAlarmSystemPanicAlarm.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAlarmSystemPanicAlarm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAlarmSystemPanicAlarm.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAlarmSystemPanicAlarm.Location = New System.Drawing.Point(704, 236)
        Me.txtAlarmSystemPanicAlarm.MaxLength = 2
        Me.txtAlarmSystemPanicAlarm.Name = "txtAlarmSystemPanicAlarm"
        Me.txtAlarmSystemPanicAlarm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAlarmSystemPanicAlarm.Size = New System.Drawing.Size(30, 20)
        Me.txtAlarmSystemPanicAlarm.TabIndex = 59
        Me.txtAlarmSystemPanicAlarm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAlarmSystemCodeAlarm
        '
        Me.txtAlarmSystemCodeAlarm.AcceptsReturn = True
        Me.txtAlarmSystemCodeAlarm.BackColor = System.Drawing.SystemColors.Window
        Me.txtAlarmSystemCodeAlarm.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAlarmSystemCodeAlarm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAlarmSystemCodeAlarm.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAlarmSystemCodeAlarm.Location = New System.Drawing.Point(704, 276)
        Me.txtAlarmSystemCodeAlarm.MaxLength = 2
        Me.txtAlarmSystemCodeAlarm.Name = "txtAlarmSystemCodeAlarm"
        Me.txtAlarmSystemCodeAlarm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAlarmSystemCodeAlarm.Size = New System.Drawing.Size(30, 20)
        Me.txtAlarmSystemCodeAlarm.TabIndex = 65
        Me.txtAlarmSystemCodeAlarm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAlarmPowerMainsFail
        '
        Me.txtAlarmPowerMainsFail.AcceptsReturn = True
        Me.txtAlarmPowerMainsFail.BackColor = System.Drawing.SystemColors.Window
        Me.txtAlarmPowerMainsFail.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAlarmPowerMainsFail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAlarmPowerMainsFail.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAlarmPowerMainsFail.Location = New System.Drawing.Point(704, 341)
        Me.txtAlarmPowerMainsFail.MaxLength = 2
        Me.txtAlarmPowerMainsFail.Name = "txtAlarmPowerMainsFail"
        Me.txtAlarmPowerMainsFail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAlarmPowerMainsFail.Size = New System.Drawing.Size(30, 20)
        Me.txtAlarmPowerMainsFail.TabIndex = 74
        Me.txtAlarmPowerMainsFail.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAlarmPowerBatteryLow
        '
        Me.txtAlarmPowerBatteryLow.AcceptsReturn = True
        Me.txtAlarmPowerBatteryLow.BackColor = System.Drawing.SystemColors.Window
        Me.txtAlarmPowerBatteryLow.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAlarmPowerBatteryLow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAlarmPowerBatteryLow.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAlarmPowerBatteryLow.Location = New System.Drawing.Point(704, 361)
        Me.txtAlarmPowerBatteryLow.MaxLength = 2
        Me.txtAlarmPowerBatteryLow.Name = "txtAlarmPowerBatteryLow"
        Me.txtAlarmPowerBatteryLow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAlarmPowerBatteryLow.Size = New System.Drawing.Size(30, 20)
        Me.txtAlarmPowerBatteryLow.TabIndex = 77
        Me.txtAlarmPowerBatteryLow.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAlarmPowerSupplyVoltageLow
        '
        Me.txtAlarmPowerSupplyVoltageLow.AcceptsReturn = True
        Me.txtAlarmPowerSupplyVoltageLow.BackColor = System.Drawing.SystemColors.Window
        Me.txtAlarmPowerSupplyVoltageLow.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAlarmPowerSupplyVoltageLow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAlarmPowerSupplyVoltageLow.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAlarmPowerSupplyVoltageLow.Location = New System.Drawing.Point(704, 381)
        Me.txtAlarmPowerSupplyVoltageLow.MaxLength = 2
        Me.txtAlarmPowerSupplyVoltageLow.Name = "txtAlarmPowerSupplyVoltageLow"
        Me.txtAlarmPowerSupplyVoltageLow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAlarmPowerSupplyVoltageLow.Size = New System.Drawing.Size(30, 20)
        Me.txtAlarmPowerSupplyVoltageLow.TabIndex = 80
        Me.txtAlarmPowerSupplyVoltageLow.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAlarmPowerZoneVoltageLow
        '
        Me.txtAlarmPowerZoneVoltageLow.AcceptsReturn = True
        Me.txtAlarmPowerZoneVoltageLow.BackColor = System.Drawing.SystemColors.Window
        Me.txtAlarmPowerZoneVoltageLow.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAlarmPowerZoneVoltageLow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAlarmPowerZoneVoltageLow.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAlarmPowerZoneVoltageLow.Location = New System.Drawing.Point(704, 401)
        Me.txtAlarmPowerZoneVoltageLow.MaxLength = 2
        Me.txtAlarmPowerZoneVoltageLow.Name = "txtAlarmPowerZoneVoltageLow"
        Me.txtAlarmPowerZoneVoltageLow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAlarmPowerZoneVoltageLow.Size = New System.Drawing.Size(30, 20)
        Me.txtAlarmPowerZoneVoltageLow.TabIndex = 83
        Me.txtAlarmPowerZoneVoltageLow.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAlarmPowerRadioDeviceBatteryLow
        '
        Me.txtAlarmPowerRadioDeviceBatteryLow.AcceptsReturn = True
        Me.txtAlarmPowerRadioDeviceBatteryLow.BackColor = System.Drawing.SystemColors.Window
        Me.txtAlarmPowerRadioDeviceBatteryLow.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAlarmPowerRadioDeviceBatteryLow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAlarmPowerRadioDeviceBatteryLow.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAlarmPowerRadioDeviceBatteryLow.Location = New System.Drawing.Point(704, 421)
        Me.txtAlarmPowerRadioDeviceBatteryLow.MaxLength = 2
        Me.txtAlarmPowerRadioDeviceBatteryLow.Name = "txtAlarmPowerRadioDeviceBatteryLow"
        Me.txtAlarmPowerRadioDeviceBatteryLow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAlarmPowerRadioDeviceBatteryLow.Size = New System.Drawing.Size(30, 20)
        Me.txtAlarmPowerRadioDeviceBatteryLow.TabIndex = 86
        Me.txtAlarmPowerRadioDeviceBatteryLow.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAlarmPowerRadioKeyBatteryLow
        '
        Me.txtAlarmPowerRadioKeyBatteryLow.AcceptsReturn = True
        Me.txtAlarmPowerRadioKeyBatteryLow.BackColor = System.Drawing.SystemColors.Window
        Me.txtAlarmPowerRadioKeyBatteryLow.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAlarmPowerRadioKeyBatteryLow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAlarmPowerRadioKeyBatteryLow.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAlarmPowerRadioKeyBatteryLow.Location = New System.Drawing.Point(704, 441)
        Me.txtAlarmPowerRadioKeyBatteryLow.MaxLength = 2
        Me.txtAlarmPowerRadioKeyBatteryLow.Name = "txtAlarmPowerRadioKeyBatteryLow"
        Me.txtAlarmPowerRadioKeyBatteryLow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAlarmPowerRadioKeyBatteryLow.Size = New System.Drawing.Size(30, 20)
        Me.txtAlarmPowerRadioKeyBatteryLow.TabIndex = 89
        Me.txtAlarmPowerRadioKeyBatteryLow.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkExcludePowerRadioDeviceBatteryLow
        '
        Me.chkExcludePowerRadioDeviceBatteryLow.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkExcludePowerRadioDeviceBatteryLow.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkExcludePowerRadioDeviceBatteryLow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExcludePowerRadioDeviceBatteryLow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkExcludePowerRadioDeviceBatteryLow.Location = New System.Drawing.Point(674, 421)
        Me.chkExcludePowerRadioDeviceBatteryLow.Name = "chkExcludePowerRadioDeviceBatteryLow"
        Me.chkExcludePowerRadioDeviceBatteryLow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkExcludePowerRadioDeviceBatteryLow.Size = New System.Drawing.Size(16, 16)
        Me.chkExcludePowerRadioDeviceBatteryLow.TabIndex = 85
        Me.chkExcludePowerRadioDeviceBatteryLow.UseVisualStyleBackColor = False
        '
        'chkExcludeSystemMedicalAlarm
        '
        Me.chkExcludeSystemMedicalAlarm.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkExcludeSystemMedicalAlarm.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkExcludeSystemMedicalAlarm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExcludeSystemMedicalAlarm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkExcludeSystemMedicalAlarm.Location = New System.Drawing.Point(674, 256)
        Me.chkExcludeSystemMedicalAlarm.Name = "chkExcludeSystemMedicalAlarm"
        Me.chkExcludeSystemMedicalAlarm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkExcludeSystemMedicalAlarm.Size = New System.Drawing.Size(16, 16)
        Me.chkExcludeSystemMedicalAlarm.TabIndex = 61
        Me.chkExcludeSystemMedicalAlarm.UseVisualStyleBackColor = False
        '
        'chkExcludePowerZoneVoltageLow
        '
        Me.chkExcludePowerZoneVoltageLow.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkExcludePowerZoneVoltageLow.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkExcludePowerZoneVoltageLow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExcludePowerZoneVoltageLow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkExcludePowerZoneVoltageLow.Location = New System.Drawing.Point(674, 401)
        Me.chkExcludePowerZoneVoltageLow.Name = "chkExcludePowerZoneVoltageLow"
        Me.chkExcludePowerZoneVoltageLow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkExcludePowerZoneVoltageLow.Size = New System.Drawing.Size(16, 16)
        Me.chkExcludePowerZoneVoltageLow.TabIndex = 82
        Me.chkExcludePowerZoneVoltageLow.UseVisualStyleBackColor = False
        '
        'chkExcludePowerSupplyVoltageLow
        '
        Me.chkExcludePowerSupplyVoltageLow.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkExcludePowerSupplyVoltageLow.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkExcludePowerSupplyVoltageLow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExcludePowerSupplyVoltageLow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkExcludePowerSupplyVoltageLow.Location = New System.Drawing.Point(674, 381)
        Me.chkExcludePowerSupplyVoltageLow.Name = "chkExcludePowerSupplyVoltageLow"
        Me.chkExcludePowerSupplyVoltageLow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkExcludePowerSupplyVoltageLow.Size = New System.Drawing.Size(16, 16)
        Me.chkExcludePowerSupplyVoltageLow.TabIndex = 79
        Me.chkExcludePowerSupplyVoltageLow.UseVisualStyleBackColor = False
        '
        'chkExcludePowerBatteryLow
        '
        Me.chkExcludePowerBatteryLow.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkExcludePowerBatteryLow.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkExcludePowerBatteryLow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExcludePowerBatteryLow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkExcludePowerBatteryLow.Location = New System.Drawing.Point(674, 361)
        Me.chkExcludePowerBatteryLow.Name = "chkExcludePowerBatteryLow"
        Me.chkExcludePowerBatteryLow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkExcludePowerBatteryLow.Size = New System.Drawing.Size(16, 16)
        Me.chkExcludePowerBatteryLow.TabIndex = 76
        Me.chkExcludePowerBatteryLow.UseVisualStyleBackColor = False
        '
        'chkExcludePowerRadioKeyBatteryLow
        '
        Me.chkExcludePowerRadioKeyBatteryLow.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkExcludePowerRadioKeyBatteryLow.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkExcludePowerRadioKeyBatteryLow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExcludePowerRadioKeyBatteryLow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkExcludePowerRadioKeyBatteryLow.Location = New System.Drawing.Point(674, 441)
        Me.chkExcludePowerRadioKeyBatteryLow.Name = "chkExcludePowerRadioKeyBatteryLow"
        Me.chkExcludePowerRadioKeyBatteryLow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkExcludePowerRadioKeyBatteryLow.Size = New System.Drawing.Size(16, 16)
        Me.chkExcludePowerRadioKeyBatteryLow.TabIndex = 88
        Me.chkExcludePowerRadioKeyBatteryLow.UseVisualStyleBackColor = False
        '
        'chkExcludePowerMainsFail
        '
        Me.chkExcludePowerMainsFail.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkExcludePowerMainsFail.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkExcludePowerMainsFail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExcludePowerMainsFail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkExcludePowerMainsFail.Location = New System.Drawing.Point(674, 341)
        Me.chkExcludePowerMainsFail.Name = "chkExcludePowerMainsFail"
        Me.chkExcludePowerMainsFail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkExcludePowerMainsFail.Size = New System.Drawing.Size(16, 16)
        Me.chkExcludePowerMainsFail.TabIndex = 73
        Me.chkExcludePowerMainsFail.UseVisualStyleBackColor = False
        '
        'chkExcludeSystemCodeAlarm
        '
        Me.chkExcludeSystemCodeAlarm.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkExcludeSystemCodeAlarm.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkExcludeSystemCodeAlarm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExcludeSystemCodeAlarm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkExcludeSystemCodeAlarm.Location = New System.Drawing.Point(674, 276)
        Me.chkExcludeSystemCodeAlarm.Name = "chkExcludeSystemCodeAlarm"
        Me.chkExcludeSystemCodeAlarm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkExcludeSystemCodeAlarm.Size = New System.Drawing.Size(16, 16)
        Me.chkExcludeSystemCodeAlarm.TabIndex = 64
        Me.chkExcludeSystemCodeAlarm.UseVisualStyleBackColor = False
        '
        'chkExcludeSystemPanicAlarm
        '
        Me.chkExcludeSystemPanicAlarm.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkExcludeSystemPanicAlarm.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkExcludeSystemPanicAlarm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExcludeSystemPanicAlarm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkExcludeSystemPanicAlarm.Location = New System.Drawing.Point(674, 236)
        Me.chkExcludeSystemPanicAlarm.Name = "chkExcludeSystemPanicAlarm"
        Me.chkExcludeSystemPanicAlarm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkExcludeSystemPanicAlarm.Size = New System.Drawing.Size(16, 16)
        Me.chkExcludeSystemPanicAlarm.TabIndex = 58
        Me.chkExcludeSystemPanicAlarm.UseVisualStyleBackColor = False
        '
        'chkExcludeSystemDuressAlarm
        '
        Me.chkExcludeSystemDuressAlarm.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkExcludeSystemDuressAlarm.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkExcludeSystemDuressAlarm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExcludeSystemDuressAlarm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkExcludeSystemDuressAlarm.Location = New System.Drawing.Point(674, 216)
        Me.chkExcludeSystemDuressAlarm.Name = "chkExcludeSystemDuressAlarm"
        Me.chkExcludeSystemDuressAlarm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkExcludeSystemDuressAlarm.Size = New System.Drawing.Size(16, 16)
        Me.chkExcludeSystemDuressAlarm.TabIndex = 55
        Me.chkExcludeSystemDuressAlarm.UseVisualStyleBackColor = False
        '
        'chkExcludeSystemPanelFail
        '
        Me.chkExcludeSystemPanelFail.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkExcludeSystemPanelFail.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkExcludeSystemPanelFail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExcludeSystemPanelFail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkExcludeSystemPanelFail.Location = New System.Drawing.Point(674, 196)
        Me.chkExcludeSystemPanelFail.Name = "chkExcludeSystemPanelFail"
        Me.chkExcludeSystemPanelFail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkExcludeSystemPanelFail.Size = New System.Drawing.Size(16, 16)
        Me.chkExcludeSystemPanelFail.TabIndex = 52
        Me.chkExcludeSystemPanelFail.UseVisualStyleBackColor = False
        '
        'chkExcludeSystemBusFail
        '
        Me.chkExcludeSystemBusFail.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkExcludeSystemBusFail.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkExcludeSystemBusFail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExcludeSystemBusFail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkExcludeSystemBusFail.Location = New System.Drawing.Point(674, 176)
        Me.chkExcludeSystemBusFail.Name = "chkExcludeSystemBusFail"
        Me.chkExcludeSystemBusFail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkExcludeSystemBusFail.Size = New System.Drawing.Size(16, 16)
        Me.chkExcludeSystemBusFail.TabIndex = 49
        Me.chkExcludeSystemBusFail.UseVisualStyleBackColor = False
        '
        'chkExcludeSystemPhoneLineFail
        '
        Me.chkExcludeSystemPhoneLineFail.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkExcludeSystemPhoneLineFail.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkExcludeSystemPhoneLineFail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExcludeSystemPhoneLineFail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkExcludeSystemPhoneLineFail.Location = New System.Drawing.Point(674, 156)
        Me.chkExcludeSystemPhoneLineFail.Name = "chkExcludeSystemPhoneLineFail"
        Me.chkExcludeSystemPhoneLineFail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkExcludeSystemPhoneLineFail.Size = New System.Drawing.Size(16, 16)
        Me.chkExcludeSystemPhoneLineFail.TabIndex = 46
        Me.chkExcludeSystemPhoneLineFail.UseVisualStyleBackColor = False
        '
        'chkExcludeSystemKeyswitch
        '
        Me.chkExcludeSystemKeyswitch.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkExcludeSystemKeyswitch.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkExcludeSystemKeyswitch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExcludeSystemKeyswitch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkExcludeSystemKeyswitch.Location = New System.Drawing.Point(674, 136)
        Me.chkExcludeSystemKeyswitch.Name = "chkExcludeSystemKeyswitch"
        Me.chkExcludeSystemKeyswitch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkExcludeSystemKeyswitch.Size = New System.Drawing.Size(16, 16)
        Me.chkExcludeSystemKeyswitch.TabIndex = 43
        Me.chkExcludeSystemKeyswitch.UseVisualStyleBackColor = False
        '
        'chkExcludeTamperRadio
        '
        Me.chkExcludeTamperRadio.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkExcludeTamperRadio.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkExcludeTamperRadio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExcludeTamperRadio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkExcludeTamperRadio.Location = New System.Drawing.Point(674, 111)
        Me.chkExcludeTamperRadio.Name = "chkExcludeTamperRadio"
        Me.chkExcludeTamperRadio.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkExcludeTamperRadio.Size = New System.Drawing.Size(16, 16)
        Me.chkExcludeTamperRadio.TabIndex = 40
        Me.chkExcludeTamperRadio.UseVisualStyleBackColor = False
        '
        'chkExcludeTamperPanel
        '
        Me.chkExcludeTamperPanel.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkExcludeTamperPanel.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkExcludeTamperPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExcludeTamperPanel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkExcludeTamperPanel.Location = New System.Drawing.Point(674, 71)
        Me.chkExcludeTamperPanel.Name = "chkExcludeTamperPanel"
        Me.chkExcludeTamperPanel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkExcludeTamperPanel.Size = New System.Drawing.Size(16, 16)
        Me.chkExcludeTamperPanel.TabIndex = 34
        Me.chkExcludeTamperPanel.UseVisualStyleBackColor = False
        '
        'chkExcludeTamperExternal
        '
        Me.chkExcludeTamperExternal.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkExcludeTamperExternal.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkExcludeTamperExternal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExcludeTamperExternal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkExcludeTamperExternal.Location = New System.Drawing.Point(674, 51)
        Me.chkExcludeTamperExternal.Name = "chkExcludeTamperExternal"
        Me.chkExcludeTamperExternal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkExcludeTamperExternal.Size = New System.Drawing.Size(16, 16)
        Me.chkExcludeTamperExternal.TabIndex = 31
        Me.chkExcludeTamperExternal.UseVisualStyleBackColor = False
        '
        'chkLockoutPowerRadioKeyBatteryLow
        '
        Me.chkLockoutPowerRadioKeyBatteryLow.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkLockoutPowerRadioKeyBatteryLow.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkLockoutPowerRadioKeyBatteryLow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLockoutPowerRadioKeyBatteryLow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkLockoutPowerRadioKeyBatteryLow.Location = New System.Drawing.Point(654, 441)
        Me.chkLockoutPowerRadioKeyBatteryLow.Name = "chkLockoutPowerRadioKeyBatteryLow"
        Me.chkLockoutPowerRadioKeyBatteryLow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkLockoutPowerRadioKeyBatteryLow.Size = New System.Drawing.Size(16, 16)
        Me.chkLockoutPowerRadioKeyBatteryLow.TabIndex = 87
        Me.chkLockoutPowerRadioKeyBatteryLow.UseVisualStyleBackColor = False
        '
        'chkLockoutPowerRadioDeviceBatteryLow
        '
        Me.chkLockoutPowerRadioDeviceBatteryLow.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkLockoutPowerRadioDeviceBatteryLow.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkLockoutPowerRadioDeviceBatteryLow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLockoutPowerRadioDeviceBatteryLow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkLockoutPowerRadioDeviceBatteryLow.Location = New System.Drawing.Point(654, 421)
        Me.chkLockoutPowerRadioDeviceBatteryLow.Name = "chkLockoutPowerRadioDeviceBatteryLow"
        Me.chkLockoutPowerRadioDeviceBatteryLow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkLockoutPowerRadioDeviceBatteryLow.Size = New System.Drawing.Size(16, 16)
        Me.chkLockoutPowerRadioDeviceBatteryLow.TabIndex = 84
        Me.chkLockoutPowerRadioDeviceBatteryLow.UseVisualStyleBackColor = False
        '
        'chkLockoutPowerZoneVoltageLow
        '
        Me.chkLockoutPowerZoneVoltageLow.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkLockoutPowerZoneVoltageLow.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkLockoutPowerZoneVoltageLow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLockoutPowerZoneVoltageLow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkLockoutPowerZoneVoltageLow.Location = New System.Drawing.Point(654, 401)
        Me.chkLockoutPowerZoneVoltageLow.Name = "chkLockoutPowerZoneVoltageLow"
        Me.chkLockoutPowerZoneVoltageLow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkLockoutPowerZoneVoltageLow.Size = New System.Drawing.Size(16, 16)
        Me.chkLockoutPowerZoneVoltageLow.TabIndex = 81
        Me.chkLockoutPowerZoneVoltageLow.UseVisualStyleBackColor = False
        '
        'chkLockoutPowerSupplyVoltageLow
        '
        Me.chkLockoutPowerSupplyVoltageLow.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkLockoutPowerSupplyVoltageLow.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkLockoutPowerSupplyVoltageLow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLockoutPowerSupplyVoltageLow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkLockoutPowerSupplyVoltageLow.Location = New System.Drawing.Point(654, 381)
        Me.chkLockoutPowerSupplyVoltageLow.Name = "chkLockoutPowerSupplyVoltageLow"
        Me.chkLockoutPowerSupplyVoltageLow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkLockoutPowerSupplyVoltageLow.Size = New System.Drawing.Size(16, 16)
        Me.chkLockoutPowerSupplyVoltageLow.TabIndex = 78
        Me.chkLockoutPowerSupplyVoltageLow.UseVisualStyleBackColor = False
        '
        'chkLockoutPowerBatteryLow
        '
        Me.chkLockoutPowerBatteryLow.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkLockoutPowerBatteryLow.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkLockoutPowerBatteryLow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLockoutPowerBatteryLow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkLockoutPowerBatteryLow.Location = New System.Drawing.Point(654, 361)
        Me.chkLockoutPowerBatteryLow.Name = "chkLockoutPowerBatteryLow"
        Me.chkLockoutPowerBatteryLow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkLockoutPowerBatteryLow.Size = New System.Drawing.Size(16, 16)
        Me.chkLockoutPowerBatteryLow.TabIndex = 75
        Me.chkLockoutPowerBatteryLow.UseVisualStyleBackColor = False
        '
        'chkLockoutPowerMainsFail
        '
        Me.chkLockoutPowerMainsFail.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkLockoutPowerMainsFail.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkLockoutPowerMainsFail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLockoutPowerMainsFail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkLockoutPowerMainsFail.Location = New System.Drawing.Point(654, 341)
        Me.chkLockoutPowerMainsFail.Name = "chkLockoutPowerMainsFail"
        Me.chkLockoutPowerMainsFail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkLockoutPowerMainsFail.Size = New System.Drawing.Size(16, 16)
        Me.chkLockoutPowerMainsFail.TabIndex = 72
        Me.chkLockoutPowerMainsFail.UseVisualStyleBackColor = False
        '
        'chkLockoutSystemCodeAlarm
        '
        Me.chkLockoutSystemCodeAlarm.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkLockoutSystemCodeAlarm.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkLockoutSystemCodeAlarm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLockoutSystemCodeAlarm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkLockoutSystemCodeAlarm.Location = New System.Drawing.Point(654, 276)
        Me.chkLockoutSystemCodeAlarm.Name = "chkLockoutSystemCodeAlarm"
        Me.chkLockoutSystemCodeAlarm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkLockoutSystemCodeAlarm.Size = New System.Drawing.Size(16, 16)
        Me.chkLockoutSystemCodeAlarm.TabIndex = 63
        Me.chkLockoutSystemCodeAlarm.UseVisualStyleBackColor = False
        '
        'chkLockoutSystemMedicalAlarm
        '
        Me.chkLockoutSystemMedicalAlarm.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkLockoutSystemMedicalAlarm.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkLockoutSystemMedicalAlarm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLockoutSystemMedicalAlarm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkLockoutSystemMedicalAlarm.Location = New System.Drawing.Point(654, 256)
        Me.chkLockoutSystemMedicalAlarm.Name = "chkLockoutSystemMedicalAlarm"
        Me.chkLockoutSystemMedicalAlarm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkLockoutSystemMedicalAlarm.Size = New System.Drawing.Size(16, 16)
        Me.chkLockoutSystemMedicalAlarm.TabIndex = 60
        Me.chkLockoutSystemMedicalAlarm.UseVisualStyleBackColor = False
        '
        'chkLockoutSystemPanicAlarm
        '
        Me.chkLockoutSystemPanicAlarm.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkLockoutSystemPanicAlarm.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkLockoutSystemPanicAlarm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLockoutSystemPanicAlarm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkLockoutSystemPanicAlarm.Location = New System.Drawing.Point(654, 236)
        Me.chkLockoutSystemPanicAlarm.Name = "chkLockoutSystemPanicAlarm"
        Me.chkLockoutSystemPanicAlarm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkLockoutSystemPanicAlarm.Size = New System.Drawing.Size(16, 16)
        Me.chkLockoutSystemPanicAlarm.TabIndex = 57
        Me.chkLockoutSystemPanicAlarm.UseVisualStyleBackColor = False
        '
        'chkLockoutSystemDuressAlarm
        '
        Me.chkLockoutSystemDuressAlarm.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkLockoutSystemDuressAlarm.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkLockoutSystemDuressAlarm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLockoutSystemDuressAlarm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkLockoutSystemDuressAlarm.Location = New System.Drawing.Point(654, 216)
        Me.chkLockoutSystemDuressAlarm.Name = "chkLockoutSystemDuressAlarm"
        Me.chkLockoutSystemDuressAlarm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkLockoutSystemDuressAlarm.Size = New System.Drawing.Size(16, 16)
        Me.chkLockoutSystemDuressAlarm.TabIndex = 54
        Me.chkLockoutSystemDuressAlarm.UseVisualStyleBackColor = False
        '
        'chkLockoutSystemPanelFail
        '
        Me.chkLockoutSystemPanelFail.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkLockoutSystemPanelFail.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkLockoutSystemPanelFail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLockoutSystemPanelFail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkLockoutSystemPanelFail.Location = New System.Drawing.Point(654, 196)
        Me.chkLockoutSystemPanelFail.Name = "chkLockoutSystemPanelFail"
        Me.chkLockoutSystemPanelFail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkLockoutSystemPanelFail.Size = New System.Drawing.Size(16, 16)
        Me.chkLockoutSystemPanelFail.TabIndex = 51
        Me.chkLockoutSystemPanelFail.UseVisualStyleBackColor = False
        '
        'chkLockoutSystemBusFail
        '
        Me.chkLockoutSystemBusFail.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkLockoutSystemBusFail.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkLockoutSystemBusFail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLockoutSystemBusFail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkLockoutSystemBusFail.Location = New System.Drawing.Point(654, 176)
        Me.chkLockoutSystemBusFail.Name = "chkLockoutSystemBusFail"
        Me.chkLockoutSystemBusFail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkLockoutSystemBusFail.Size = New System.Drawing.Size(16, 16)
        Me.chkLockoutSystemBusFail.TabIndex = 48
        Me.chkLockoutSystemBusFail.UseVisualStyleBackColor = False
        '
        'chkLockoutSystemPhoneLineFail
        '
        Me.chkLockoutSystemPhoneLineFail.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkLockoutSystemPhoneLineFail.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkLockoutSystemPhoneLineFail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLockoutSystemPhoneLineFail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkLockoutSystemPhoneLineFail.Location = New System.Drawing.Point(654, 156)
        Me.chkLockoutSystemPhoneLineFail.Name = "chkLockoutSystemPhoneLineFail"
        Me.chkLockoutSystemPhoneLineFail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkLockoutSystemPhoneLineFail.Size = New System.Drawing.Size(16, 16)
        Me.chkLockoutSystemPhoneLineFail.TabIndex = 45
        Me.chkLockoutSystemPhoneLineFail.UseVisualStyleBackColor = False
        '
        'chkLockoutSystemKeyswitch
        '
        Me.chkLockoutSystemKeyswitch.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkLockoutSystemKeyswitch.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkLockoutSystemKeyswitch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLockoutSystemKeyswitch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkLockoutSystemKeyswitch.Location = New System.Drawing.Point(654, 136)
        Me.chkLockoutSystemKeyswitch.Name = "chkLockoutSystemKeyswitch"
        Me.chkLockoutSystemKeyswitch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkLockoutSystemKeyswitch.Size = New System.Drawing.Size(16, 16)
        Me.chkLockoutSystemKeyswitch.TabIndex = 42
        Me.chkLockoutSystemKeyswitch.UseVisualStyleBackColor = False
        '
        'txtMainEntryDelay
        '
        Me.txtMainEntryDelay.AcceptsReturn = True
        Me.txtMainEntryDelay.BackColor = System.Drawing.SystemColors.Window
        Me.txtMainEntryDelay.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMainEntryDelay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMainEntryDelay.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMainEntryDelay.Location = New System.Drawing.Point(184, 56)
        Me.txtMainEntryDelay.MaxLength = 2
        Me.txtMainEntryDelay.Name = "txtMainEntryDelay"
        Me.txtMainEntryDelay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMainEntryDelay.Size = New System.Drawing.Size(30, 20)
        Me.txtMainEntryDelay.TabIndex = 1
        Me.txtMainEntryDelay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMainExitDelay
        '
        Me.txtMainExitDelay.AcceptsReturn = True
        Me.txtMainExitDelay.BackColor = System.Drawing.SystemColors.Window
        Me.txtMainExitDelay.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMainExitDelay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMainExitDelay.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMainExitDelay.Location = New System.Drawing.Point(184, 166)
        Me.txtMainExitDelay.MaxLength = 2
        Me.txtMainExitDelay.Name = "txtMainExitDelay"
        Me.txtMainExitDelay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMainExitDelay.Size = New System.Drawing.Size(30, 20)
        Me.txtMainExitDelay.TabIndex = 6
        Me.txtMainExitDelay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSirenResetTime
        '
        Me.txtSirenResetTime.AcceptsReturn = True
        Me.txtSirenResetTime.BackColor = System.Drawing.SystemColors.Window
        Me.txtSirenResetTime.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSirenResetTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSirenResetTime.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSirenResetTime.Location = New System.Drawing.Point(184, 236)
        Me.txtSirenResetTime.MaxLength = 2
        Me.txtSirenResetTime.Name = "txtSirenResetTime"
        Me.txtSirenResetTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSirenResetTime.Size = New System.Drawing.Size(30, 20)
        Me.txtSirenResetTime.TabIndex = 9
        Me.txtSirenResetTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkDisableZoneTamper
        '
        Me.chkDisableZoneTamper.BackColor = System.Drawing.SystemColors.Control
        Me.chkDisableZoneTamper.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDisableZoneTamper.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDisableZoneTamper.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDisableZoneTamper.Location = New System.Drawing.Point(264, 316)
        Me.chkDisableZoneTamper.Name = "chkDisableZoneTamper"
        Me.chkDisableZoneTamper.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDisableZoneTamper.Size = New System.Drawing.Size(195, 16)
        Me.chkDisableZoneTamper.TabIndex = 27
        Me.chkDisableZoneTamper.Text = "P34E6E: Disable Zone Tamper"
        Me.chkDisableZoneTamper.UseVisualStyleBackColor = False
        '
        'txtDuressPrefixNo
        '
        Me.txtDuressPrefixNo.AcceptsReturn = True
        Me.txtDuressPrefixNo.BackColor = System.Drawing.SystemColors.Window
        Me.txtDuressPrefixNo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDuressPrefixNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDuressPrefixNo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDuressPrefixNo.Location = New System.Drawing.Point(184, 366)
        Me.txtDuressPrefixNo.MaxLength = 1
        Me.txtDuressPrefixNo.Name = "txtDuressPrefixNo"
        Me.txtDuressPrefixNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDuressPrefixNo.Size = New System.Drawing.Size(30, 20)
        Me.txtDuressPrefixNo.TabIndex = 15
        Me.txtDuressPrefixNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTimerPulseDelay
        '
        Me.txtTimerPulseDelay.AcceptsReturn = True
        Me.txtTimerPulseDelay.BackColor = System.Drawing.SystemColors.Window
        Me.txtTimerPulseDelay.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTimerPulseDelay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTimerPulseDelay.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTimerPulseDelay.Location = New System.Drawing.Point(184, 296)
        Me.txtTimerPulseDelay.MaxLength = 3
        Me.txtTimerPulseDelay.Name = "txtTimerPulseDelay"
        Me.txtTimerPulseDelay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTimerPulseDelay.Size = New System.Drawing.Size(30, 20)
        Me.txtTimerPulseDelay.TabIndex = 12
        Me.txtTimerPulseDelay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkChirpSirenOnKSArm
        '
        Me.chkChirpSirenOnKSArm.BackColor = System.Drawing.SystemColors.Control
        Me.chkChirpSirenOnKSArm.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkChirpSirenOnKSArm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkChirpSirenOnKSArm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkChirpSirenOnKSArm.Location = New System.Drawing.Point(264, 256)
        Me.chkChirpSirenOnKSArm.Name = "chkChirpSirenOnKSArm"
        Me.chkChirpSirenOnKSArm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkChirpSirenOnKSArm.Size = New System.Drawing.Size(195, 16)
        Me.chkChirpSirenOnKSArm.TabIndex = 24
        Me.chkChirpSirenOnKSArm.Text = "P34E2E: Chirp Siren on K/S Arm"
        Me.chkChirpSirenOnKSArm.UseVisualStyleBackColor = False
        '
        'chkEntryBeeps
        '
        Me.chkEntryBeeps.BackColor = System.Drawing.SystemColors.Control
        Me.chkEntryBeeps.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkEntryBeeps.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEntryBeeps.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkEntryBeeps.Location = New System.Drawing.Point(264, 296)
        Me.chkEntryBeeps.Name = "chkEntryBeeps"
        Me.chkEntryBeeps.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkEntryBeeps.Size = New System.Drawing.Size(195, 16)
        Me.chkEntryBeeps.TabIndex = 26
        Me.chkEntryBeeps.Text = "P34E4E: Entry warning beeps"
        Me.chkEntryBeeps.UseVisualStyleBackColor = False
        '
        'chkNoAutoExclude
        '
        Me.chkNoAutoExclude.BackColor = System.Drawing.SystemColors.Control
        Me.chkNoAutoExclude.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkNoAutoExclude.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNoAutoExclude.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkNoAutoExclude.Location = New System.Drawing.Point(264, 276)
        Me.chkNoAutoExclude.Name = "chkNoAutoExclude"
        Me.chkNoAutoExclude.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkNoAutoExclude.Size = New System.Drawing.Size(195, 16)
        Me.chkNoAutoExclude.TabIndex = 25
        Me.chkNoAutoExclude.Text = "P34E3E: No Auto-Exclude"
        Me.chkNoAutoExclude.UseVisualStyleBackColor = False
        '
        'txtCodeRetryLimit
        '
        Me.txtCodeRetryLimit.AcceptsReturn = True
        Me.txtCodeRetryLimit.BackColor = System.Drawing.SystemColors.Window
        Me.txtCodeRetryLimit.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCodeRetryLimit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodeRetryLimit.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCodeRetryLimit.Location = New System.Drawing.Point(184, 346)
        Me.txtCodeRetryLimit.MaxLength = 1
        Me.txtCodeRetryLimit.Name = "txtCodeRetryLimit"
        Me.txtCodeRetryLimit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCodeRetryLimit.Size = New System.Drawing.Size(30, 20)
        Me.txtCodeRetryLimit.TabIndex = 14
        Me.txtCodeRetryLimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMedicalDelay
        '
        Me.txtMedicalDelay.AcceptsReturn = True
        Me.txtMedicalDelay.BackColor = System.Drawing.SystemColors.Window
        Me.txtMedicalDelay.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMedicalDelay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMedicalDelay.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMedicalDelay.Location = New System.Drawing.Point(184, 276)
        Me.txtMedicalDelay.MaxLength = 2
        Me.txtMedicalDelay.Name = "txtMedicalDelay"
        Me.txtMedicalDelay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMedicalDelay.Size = New System.Drawing.Size(30, 20)
        Me.txtMedicalDelay.TabIndex = 11
        Me.txtMedicalDelay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblTamperExternal
        '
        Me.lblTamperExternal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTamperExternal.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTamperExternal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTamperExternal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTamperExternal.Location = New System.Drawing.Point(494, 51)
        Me.lblTamperExternal.Name = "lblTamperExternal"
        Me.lblTamperExternal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTamperExternal.Size = New System.Drawing.Size(150, 18)
        Me.lblTamperExternal.TabIndex = 30
        Me.lblTamperExternal.Text = "1: External Tamper"
        Me.lblTamperExternal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(644, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(17, 2)
        Me.Label1.TabIndex = 408
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(661, 38)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(2, 12)
        Me.Label4.TabIndex = 411
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(681, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(2, 32)
        Me.Label2.TabIndex = 413
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(644, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 2)
        Me.Label3.TabIndex = 412
        '
        'pageD24Main
        '
        Me.AutoScroll = True
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chkLockoutTamperRadio)
        Me.Controls.Add(Me.chkLockoutTamperPanel)
        Me.Controls.Add(Me.lblSystemRadioAux)
        Me.Controls.Add(Me.lblAlarmGroup)
        Me.Controls.Add(Me.lblExcludable)
        Me.Controls.Add(Me.lblLockout)
        Me.Controls.Add(Me.lblPowerMainsFail)
        Me.Controls.Add(Me.lblPowerBatteryLow)
        Me.Controls.Add(Me.lblPowerSupplyVoltageLow)
        Me.Controls.Add(Me.lblPowerZoneVoltageLow)
        Me.Controls.Add(Me.lblPowerRadioDeviceBatteryLow)
        Me.Controls.Add(Me.lblPowerRadioKeyBatteryLow)
        Me.Controls.Add(Me.lblSystemSupervisionFail)
        Me.Controls.Add(Me.lblTamperZones)
        Me.Controls.Add(Me.lblSystemMedicalAlarm)
        Me.Controls.Add(Me.lblTamperPanel)
        Me.Controls.Add(Me.lblTamperRadio)
        Me.Controls.Add(Me.lblSystemKeyswitch)
        Me.Controls.Add(Me.lblSystemPhoneLineFail)
        Me.Controls.Add(Me.lblSystemBusFail)
        Me.Controls.Add(Me.lblSystemPanelFail)
        Me.Controls.Add(Me.lblSystemDuressAlarm)
        Me.Controls.Add(Me.lblSystemPanicAlarm)
        Me.Controls.Add(Me.lblSystemCodeAlarm)
        Me.Controls.Add(Me.lblMainEntryDelay)
        Me.Controls.Add(Me.lblMainExitDelay)
        Me.Controls.Add(Me.lblSirenResetTime)
        Me.Controls.Add(Me.lblDuressPrefixNo)
        Me.Controls.Add(Me.lblTimerPulseDelay)
        Me.Controls.Add(Me.lblCodeRetryLimit)
        Me.Controls.Add(Me.lblMedicalDelay)
        Me.Controls.Add(Me.lblTimerPulseDuration)
        Me.Controls.Add(Me.lblAlarmSpecialTimer1)
        Me.Controls.Add(Me.lblArea1EntryDelay)
        Me.Controls.Add(Me.lblArea2EntryDelay)
        Me.Controls.Add(Me.lblArea3EntryDelay)
        Me.Controls.Add(Me.lblArea1ExitDelay)
        Me.Controls.Add(Me.lblArea2ExitDelay)
        Me.Controls.Add(Me.lblArea3ExitDelay)
        Me.Controls.Add(Me.lblRadioSupervisionTime)
        Me.Controls.Add(Me.txtTimerPulseDuration)
        Me.Controls.Add(Me.chkAux1ArmedOutput)
        Me.Controls.Add(Me.txtAlarmSpecialTimer1)
        Me.Controls.Add(Me.chkEnableTwoButton)
        Me.Controls.Add(Me.chkZoneWarning)
        Me.Controls.Add(Me.chkShortcutArming)
        Me.Controls.Add(Me.chkShortcutExclude)
        Me.Controls.Add(Me.chkEnableDialler)
        Me.Controls.Add(Me.chkEnableRadio)
        Me.Controls.Add(Me.chkKeyswitchUnrestricted)
        Me.Controls.Add(Me.txtArea1EntryDelay)
        Me.Controls.Add(Me.txtArea2EntryDelay)
        Me.Controls.Add(Me.txtArea3EntryDelay)
        Me.Controls.Add(Me.txtArea1ExitDelay)
        Me.Controls.Add(Me.txtArea2ExitDelay)
        Me.Controls.Add(Me.txtArea3ExitDelay)
        Me.Controls.Add(Me.chkEnableOutputExpander)
        Me.Controls.Add(Me.txtRadioSupervisionTime)
        Me.Controls.Add(Me.btnDefaultPanelOptions)
        Me.Controls.Add(Me.txtAlarmSystemRadioAux)
        Me.Controls.Add(Me.chkExcludeSystemRadioAux)
        Me.Controls.Add(Me.chkLockoutSystemRadioAux)
        Me.Controls.Add(Me.chkLockoutTamperExternal)
        Me.Controls.Add(Me.txtAlarmSystemSupervisionFail)
        Me.Controls.Add(Me.chkExcludeSystemSupervisionFail)
        Me.Controls.Add(Me.chkLockoutSystemSupervisionFail)
        Me.Controls.Add(Me.txtAlarmTamperZones)
        Me.Controls.Add(Me.chkExcludeTamperZones)
        Me.Controls.Add(Me.chkLockoutTamperZones)
        Me.Controls.Add(Me.txtAlarmSystemMedicalAlarm)
        Me.Controls.Add(Me.txtAlarmTamperExternal)
        Me.Controls.Add(Me.txtAlarmTamperPanel)
        Me.Controls.Add(Me.txtAlarmTamperRadio)
        Me.Controls.Add(Me.txtAlarmSystemKeyswitch)
        Me.Controls.Add(Me.txtAlarmSystemPhoneLineFail)
        Me.Controls.Add(Me.txtAlarmSystemBusFail)
        Me.Controls.Add(Me.txtAlarmSystemPanelFail)
        Me.Controls.Add(Me.txtAlarmSystemDuressAlarm)
        Me.Controls.Add(Me.txtAlarmSystemPanicAlarm)
        Me.Controls.Add(Me.txtAlarmSystemCodeAlarm)
        Me.Controls.Add(Me.txtAlarmPowerMainsFail)
        Me.Controls.Add(Me.txtAlarmPowerBatteryLow)
        Me.Controls.Add(Me.txtAlarmPowerSupplyVoltageLow)
        Me.Controls.Add(Me.txtAlarmPowerZoneVoltageLow)
        Me.Controls.Add(Me.txtAlarmPowerRadioDeviceBatteryLow)
        Me.Controls.Add(Me.txtAlarmPowerRadioKeyBatteryLow)
        Me.Controls.Add(Me.chkExcludePowerRadioDeviceBatteryLow)
        Me.Controls.Add(Me.chkExcludeSystemMedicalAlarm)
        Me.Controls.Add(Me.chkExcludePowerZoneVoltageLow)
        Me.Controls.Add(Me.chkExcludePowerSupplyVoltageLow)
        Me.Controls.Add(Me.chkExcludePowerBatteryLow)
        Me.Controls.Add(Me.chkExcludePowerRadioKeyBatteryLow)
        Me.Controls.Add(Me.chkExcludePowerMainsFail)
        Me.Controls.Add(Me.chkExcludeSystemCodeAlarm)
        Me.Controls.Add(Me.chkExcludeSystemPanicAlarm)
        Me.Controls.Add(Me.chkExcludeSystemDuressAlarm)
        Me.Controls.Add(Me.chkExcludeSystemPanelFail)
        Me.Controls.Add(Me.chkExcludeSystemBusFail)
        Me.Controls.Add(Me.chkExcludeSystemPhoneLineFail)
        Me.Controls.Add(Me.chkExcludeSystemKeyswitch)
        Me.Controls.Add(Me.chkExcludeTamperRadio)
        Me.Controls.Add(Me.chkExcludeTamperPanel)
        Me.Controls.Add(Me.chkExcludeTamperExternal)
        Me.Controls.Add(Me.chkLockoutPowerRadioKeyBatteryLow)
        Me.Controls.Add(Me.chkLockoutPowerRadioDeviceBatteryLow)
        Me.Controls.Add(Me.chkLockoutPowerZoneVoltageLow)
        Me.Controls.Add(Me.chkLockoutPowerSupplyVoltageLow)
        Me.Controls.Add(Me.chkLockoutPowerBatteryLow)
        Me.Controls.Add(Me.chkLockoutPowerMainsFail)
        Me.Controls.Add(Me.chkLockoutSystemCodeAlarm)
        Me.Controls.Add(Me.chkLockoutSystemMedicalAlarm)
        Me.Controls.Add(Me.chkLockoutSystemPanicAlarm)
        Me.Controls.Add(Me.chkLockoutSystemDuressAlarm)
        Me.Controls.Add(Me.chkLockoutSystemPanelFail)
        Me.Controls.Add(Me.chkLockoutSystemBusFail)
        Me.Controls.Add(Me.chkLockoutSystemPhoneLineFail)
        Me.Controls.Add(Me.chkLockoutSystemKeyswitch)
        Me.Controls.Add(Me.txtMainEntryDelay)
        Me.Controls.Add(Me.txtMainExitDelay)
        Me.Controls.Add(Me.txtSirenResetTime)
        Me.Controls.Add(Me.chkDisableZoneTamper)
        Me.Controls.Add(Me.txtDuressPrefixNo)
        Me.Controls.Add(Me.txtTimerPulseDelay)
        Me.Controls.Add(Me.chkChirpSirenOnKSArm)
        Me.Controls.Add(Me.chkEntryBeeps)
        Me.Controls.Add(Me.chkNoAutoExclude)
        Me.Controls.Add(Me.txtCodeRetryLimit)
        Me.Controls.Add(Me.txtMedicalDelay)
        Me.Controls.Add(Me.lblTamperExternal)
        Me.Name = "pageD24Main"
        Me.Size = New System.Drawing.Size(800, 600)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
