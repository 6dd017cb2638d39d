Partial Class pageD8_D16MainOptions
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pageD8_D16MainOptions))
        Me.grpDay = New System.Windows.Forms.GroupBox()
        Me.chkDayReset = New System.Windows.Forms.CheckBox()
        Me.chkDaySiren = New System.Windows.Forms.CheckBox()
        Me.chkDaySonalert = New System.Windows.Forms.CheckBox()
        Me.chkDayStrobe = New System.Windows.Forms.CheckBox()
        Me.grpMonitor = New System.Windows.Forms.GroupBox()
        Me.chkMonitorReset = New System.Windows.Forms.CheckBox()
        Me.chkMonitorSiren = New System.Windows.Forms.CheckBox()
        Me.chkMonitorSonalert = New System.Windows.Forms.CheckBox()
        Me.chkMonitorStrobe = New System.Windows.Forms.CheckBox()
        Me.grpPanic = New System.Windows.Forms.GroupBox()
        Me.chkPanicReset = New System.Windows.Forms.CheckBox()
        Me.chkPanicSiren = New System.Windows.Forms.CheckBox()
        Me.chkPanicSonalert = New System.Windows.Forms.CheckBox()
        Me.chkPanicStrobe = New System.Windows.Forms.CheckBox()
        Me.grpTamper = New System.Windows.Forms.GroupBox()
        Me.chkTamperReset = New System.Windows.Forms.CheckBox()
        Me.chkTamperSiren = New System.Windows.Forms.CheckBox()
        Me.chkTamperSonalert = New System.Windows.Forms.CheckBox()
        Me.chkTamperStrobe = New System.Windows.Forms.CheckBox()
        Me.grpP64E = New System.Windows.Forms.GroupBox()
        Me.chkAlarmShortcutMedical = New System.Windows.Forms.CheckBox()
        Me.chkAlarmShortcutFire = New System.Windows.Forms.CheckBox()
        Me.chkP64E6E = New System.Windows.Forms.CheckBox()
        Me.chkAlarm50Hz = New System.Windows.Forms.CheckBox()
        Me.chkAlarmArmDisarmChirp = New System.Windows.Forms.CheckBox()
        Me.chkAlarmPreMonitor = New System.Windows.Forms.CheckBox()
        Me.chkAlarmDay2Second = New System.Windows.Forms.CheckBox()
        Me.chkAlarmMonitor2Second = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkAlarmSetExitWait = New System.Windows.Forms.CheckBox()
        Me.chkAlarmDisableDisplay = New System.Windows.Forms.CheckBox()
        Me.chkAlarmAutoExclude = New System.Windows.Forms.CheckBox()
        Me.chkAlarmDuressReset = New System.Windows.Forms.CheckBox()
        Me.chkAlarmTamperLockout = New System.Windows.Forms.CheckBox()
        Me.chkAlarmKeyswitchArmDisarm = New System.Windows.Forms.CheckBox()
        Me.chkAlarmKeyswitchMonitorDisarm = New System.Windows.Forms.CheckBox()
        Me.chkAlarmEntryBeeps = New System.Windows.Forms.CheckBox()
        Me.grpP62E = New System.Windows.Forms.GroupBox()
        Me.chkAlarmExitDelayFactor = New System.Windows.Forms.CheckBox()
        Me.chkAlarmSirenAutoExclude = New System.Windows.Forms.CheckBox()
        Me.chkAlarmShortcutArea2Arm = New System.Windows.Forms.CheckBox()
        Me.chkAlarmShortcutArea1Arm = New System.Windows.Forms.CheckBox()
        Me.chkAlarmShortcutKeypadPanic = New System.Windows.Forms.CheckBox()
        Me.chkAlarmShortcutMonitor = New System.Windows.Forms.CheckBox()
        Me.chkAlarmShortcutZoneExclude = New System.Windows.Forms.CheckBox()
        Me.chkAlarmShortcutViewMemory = New System.Windows.Forms.CheckBox()
        Me.txtAlarmResetTime = New System.Windows.Forms.TextBox()
        Me.txtAlarmAreaExitDelay = New System.Windows.Forms.TextBox()
        Me.txtAlarmEntryDelayTime2 = New System.Windows.Forms.TextBox()
        Me.txtAlarmEntryDelayTime1 = New System.Windows.Forms.TextBox()
        Me.lblAlarmResetTime = New System.Windows.Forms.Label()
        Me.lblAlarmAreaExitDelay = New System.Windows.Forms.Label()
        Me.lblAlarmEntryDelayTime2 = New System.Windows.Forms.Label()
        Me.lblAlarmEntryDelayTime1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btnFactoryDefaults = New System.Windows.Forms.Button()
        Me.cboOptionsEOLResistor = New System.Windows.Forms.ComboBox()
        Me.lblOptionsEOLResistor = New System.Windows.Forms.Label()
        Me.grpP68E = New System.Windows.Forms.GroupBox()
        Me.chkP68E7E = New System.Windows.Forms.CheckBox()
        Me.chkP68E4E = New System.Windows.Forms.CheckBox()
        Me.chkAlarmRadioP68E3E = New System.Windows.Forms.CheckBox()
        Me.chkAlarmQuietChirps = New System.Windows.Forms.CheckBox()
        Me.chkAlarm24HourZoneFireSiren = New System.Windows.Forms.CheckBox()
        Me.chkAlarmArmUnsealWarning = New System.Windows.Forms.CheckBox()
        Me.chkP68E2E = New System.Windows.Forms.CheckBox()
        Me.chkP68E1E = New System.Windows.Forms.CheckBox()
        Me.grpP69E = New System.Windows.Forms.GroupBox()
        Me.chkP69E8E = New System.Windows.Forms.CheckBox()
        Me.chkP69E7E = New System.Windows.Forms.CheckBox()
        Me.chkAlarmDisableMainsFail = New System.Windows.Forms.CheckBox()
        Me.chkAlarmRadioKeyMonitor = New System.Windows.Forms.CheckBox()
        Me.chkAlarmArm6Beeps = New System.Windows.Forms.CheckBox()
        Me.chkAlarmQuietMonitorSiren = New System.Windows.Forms.CheckBox()
        Me.chkAlarmPulseArea2Output = New System.Windows.Forms.CheckBox()
        Me.chkP69E1E = New System.Windows.Forms.CheckBox()
        Me.grpSupervision = New System.Windows.Forms.GroupBox()
        Me.chkAlarmSupervisionAux2 = New System.Windows.Forms.CheckBox()
        Me.chkAlarmSupervisionP66E5E = New System.Windows.Forms.CheckBox()
        Me.txtAlarmSupervisoryTime = New System.Windows.Forms.TextBox()
        Me.lblAlarmSupervisoryTime = New System.Windows.Forms.Label()
        Me.lblAlarmSupervisoryRate = New System.Windows.Forms.Label()
        Me.chkAlarmSupervisionReset = New System.Windows.Forms.CheckBox()
        Me.chkAlarmSupervisionSiren = New System.Windows.Forms.CheckBox()
        Me.chkAlarmSupervisionSonalert = New System.Windows.Forms.CheckBox()
        Me.chkAlarmSupervisionStrobe = New System.Windows.Forms.CheckBox()
        Me.cboAlarmSupervisoryRate = New System.Windows.Forms.ComboBox()
        Me.grpOutputExpander = New System.Windows.Forms.GroupBox()
        Me.chkUserCodes13To15OutputPulse = New System.Windows.Forms.CheckBox()
        Me.chkExpanderFormat2 = New System.Windows.Forms.CheckBox()
        Me.chkAlarmExcludeXpander = New System.Windows.Forms.CheckBox()
        Me.chkAlarmDayXpander = New System.Windows.Forms.CheckBox()
        Me.chkAlarmAlternateFormat = New System.Windows.Forms.CheckBox()
        Me.chkAlarmOutputExpansion = New System.Windows.Forms.CheckBox()
        Me.grpP120E = New System.Windows.Forms.GroupBox()
        Me.chkAlarmKeyswitchArea2DisarmAllowed = New System.Windows.Forms.CheckBox()
        Me.chkAlarmSlowEntryTimer1 = New System.Windows.Forms.CheckBox()
        Me.chkAlarmSmartBeep = New System.Windows.Forms.CheckBox()
        Me.chkAlarmKeyswitchDisarmOnly = New System.Windows.Forms.CheckBox()
        Me.chkAlarmKeyswitchArmOnly = New System.Windows.Forms.CheckBox()
        Me.chkAlarmKeyswitchLatched = New System.Windows.Forms.CheckBox()
        Me.chkAlarmMonitorArmChirps = New System.Windows.Forms.CheckBox()
        Me.chkAlarmMonitor4ButtonKey = New System.Windows.Forms.CheckBox()
        Me.grpKeypadButtonOptions = New System.Windows.Forms.GroupBox()
        Me.chkP126E8E = New System.Windows.Forms.CheckBox()
        Me.chkP126E7E = New System.Windows.Forms.CheckBox()
        Me.chkP126E6E = New System.Windows.Forms.CheckBox()
        Me.chkKeypadChimeEntryDayMode = New System.Windows.Forms.CheckBox()
        Me.chkKeypadChimeEntryMonitorMode = New System.Windows.Forms.CheckBox()
        Me.chkKeypadDoubleKeyPanic = New System.Windows.Forms.CheckBox()
        Me.chkKeypadDoubleKeyFire = New System.Windows.Forms.CheckBox()
        Me.chkKeypadDoubleKeyMedical = New System.Windows.Forms.CheckBox()
        Me.picOptionsEOLResistor = New System.Windows.Forms.PictureBox()
        Me.txtChirpSirenLevel = New System.Windows.Forms.TextBox()
        Me.txtFireSirenLevel = New System.Windows.Forms.TextBox()
        Me.txtAlarmSirenLevel = New System.Windows.Forms.TextBox()
        Me.lblChirpSirenLevel = New System.Windows.Forms.Label()
        Me.lblFireSirenLevel = New System.Windows.Forms.Label()
        Me.lblAlarmSirenLevel = New System.Windows.Forms.Label()
        Me.txtVoiceLocation = New System.Windows.Forms.TextBox()
        Me.lblVoiceLocation = New System.Windows.Forms.Label()
        Me.grpDay.SuspendLayout()
        Me.grpMonitor.SuspendLayout()
        Me.grpPanic.SuspendLayout()
        Me.grpTamper.SuspendLayout()
        Me.grpP64E.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.grpP62E.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpP68E.SuspendLayout()
        Me.grpP69E.SuspendLayout()
        Me.grpSupervision.SuspendLayout()
        Me.grpOutputExpander.SuspendLayout()
        Me.grpP120E.SuspendLayout()
        Me.grpKeypadButtonOptions.SuspendLayout()
        CType(Me.picOptionsEOLResistor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpDay
        '
        Me.grpDay.Controls.Add(Me.chkDayReset)
        Me.grpDay.Controls.Add(Me.chkDaySiren)
        Me.grpDay.Controls.Add(Me.chkDaySonalert)
        Me.grpDay.Controls.Add(Me.chkDayStrobe)
        resources.ApplyResources(Me.grpDay, "grpDay")
        Me.grpDay.Name = "grpDay"
        Me.grpDay.TabStop = False
        '
        'chkDayReset
        '
        resources.ApplyResources(Me.chkDayReset, "chkDayReset")
        Me.chkDayReset.BackColor = System.Drawing.SystemColors.Control
        Me.chkDayReset.Name = "chkDayReset"
        Me.chkDayReset.UseVisualStyleBackColor = False
        '
        'chkDaySiren
        '
        resources.ApplyResources(Me.chkDaySiren, "chkDaySiren")
        Me.chkDaySiren.BackColor = System.Drawing.SystemColors.Control
        Me.chkDaySiren.Name = "chkDaySiren"
        Me.chkDaySiren.UseVisualStyleBackColor = False
        '
        'chkDaySonalert
        '
        resources.ApplyResources(Me.chkDaySonalert, "chkDaySonalert")
        Me.chkDaySonalert.BackColor = System.Drawing.SystemColors.Control
        Me.chkDaySonalert.Name = "chkDaySonalert"
        Me.chkDaySonalert.UseVisualStyleBackColor = False
        '
        'chkDayStrobe
        '
        resources.ApplyResources(Me.chkDayStrobe, "chkDayStrobe")
        Me.chkDayStrobe.BackColor = System.Drawing.SystemColors.Control
        Me.chkDayStrobe.Name = "chkDayStrobe"
        Me.chkDayStrobe.UseVisualStyleBackColor = False
        '
        'grpMonitor
        '
        Me.grpMonitor.Controls.Add(Me.chkMonitorReset)
        Me.grpMonitor.Controls.Add(Me.chkMonitorSiren)
        Me.grpMonitor.Controls.Add(Me.chkMonitorSonalert)
        Me.grpMonitor.Controls.Add(Me.chkMonitorStrobe)
        resources.ApplyResources(Me.grpMonitor, "grpMonitor")
        Me.grpMonitor.Name = "grpMonitor"
        Me.grpMonitor.TabStop = False
        '
        'chkMonitorReset
        '
        resources.ApplyResources(Me.chkMonitorReset, "chkMonitorReset")
        Me.chkMonitorReset.BackColor = System.Drawing.SystemColors.Control
        Me.chkMonitorReset.Name = "chkMonitorReset"
        Me.chkMonitorReset.UseVisualStyleBackColor = False
        '
        'chkMonitorSiren
        '
        resources.ApplyResources(Me.chkMonitorSiren, "chkMonitorSiren")
        Me.chkMonitorSiren.BackColor = System.Drawing.SystemColors.Control
        Me.chkMonitorSiren.Name = "chkMonitorSiren"
        Me.chkMonitorSiren.UseVisualStyleBackColor = False
        '
        'chkMonitorSonalert
        '
        resources.ApplyResources(Me.chkMonitorSonalert, "chkMonitorSonalert")
        Me.chkMonitorSonalert.BackColor = System.Drawing.SystemColors.Control
        Me.chkMonitorSonalert.Name = "chkMonitorSonalert"
        Me.chkMonitorSonalert.UseVisualStyleBackColor = False
        '
        'chkMonitorStrobe
        '
        resources.ApplyResources(Me.chkMonitorStrobe, "chkMonitorStrobe")
        Me.chkMonitorStrobe.BackColor = System.Drawing.SystemColors.Control
        Me.chkMonitorStrobe.Name = "chkMonitorStrobe"
        Me.chkMonitorStrobe.UseVisualStyleBackColor = False
        '
        'grpPanic
        '
        Me.grpPanic.Controls.Add(Me.chkPanicReset)
        Me.grpPanic.Controls.Add(Me.chkPanicSiren)
        Me.grpPanic.Controls.Add(Me.chkPanicSonalert)
        Me.grpPanic.Controls.Add(Me.chkPanicStrobe)
        resources.ApplyResources(Me.grpPanic, "grpPanic")
        Me.grpPanic.Name = "grpPanic"
        Me.grpPanic.TabStop = False
        '
        'chkPanicReset
        '
        resources.ApplyResources(Me.chkPanicReset, "chkPanicReset")
        Me.chkPanicReset.BackColor = System.Drawing.SystemColors.Control
        Me.chkPanicReset.Name = "chkPanicReset"
        Me.chkPanicReset.UseVisualStyleBackColor = False
        '
        'chkPanicSiren
        '
        resources.ApplyResources(Me.chkPanicSiren, "chkPanicSiren")
        Me.chkPanicSiren.BackColor = System.Drawing.SystemColors.Control
        Me.chkPanicSiren.Name = "chkPanicSiren"
        Me.chkPanicSiren.UseVisualStyleBackColor = False
        '
        'chkPanicSonalert
        '
        resources.ApplyResources(Me.chkPanicSonalert, "chkPanicSonalert")
        Me.chkPanicSonalert.BackColor = System.Drawing.SystemColors.Control
        Me.chkPanicSonalert.Name = "chkPanicSonalert"
        Me.chkPanicSonalert.UseVisualStyleBackColor = False
        '
        'chkPanicStrobe
        '
        resources.ApplyResources(Me.chkPanicStrobe, "chkPanicStrobe")
        Me.chkPanicStrobe.BackColor = System.Drawing.SystemColors.Control
        Me.chkPanicStrobe.Name = "chkPanicStrobe"
        Me.chkPanicStrobe.UseVisualStyleBackColor = False
        '
        'grpTamper
        '
        Me.grpTamper.Controls.Add(Me.chkTamperReset)
        Me.grpTamper.Controls.Add(Me.chkTamperSiren)
        Me.grpTamper.Controls.Add(Me.chkTamperSonalert)
        Me.grpTamper.Controls.Add(Me.chkTamperStrobe)
        resources.ApplyResources(Me.grpTamper, "grpTamper")
        Me.grpTamper.Name = "grpTamper"
        Me.grpTamper.TabStop = False
        '
        'chkTamperReset
        '
        resources.ApplyResources(Me.chkTamperReset, "chkTamperReset")
        Me.chkTamperReset.BackColor = System.Drawing.SystemColors.Control
        Me.chkTamperReset.Name = "chkTamperReset"
        Me.chkTamperReset.UseVisualStyleBackColor = False
        '
        'chkTamperSiren
        '
        resources.ApplyResources(Me.chkTamperSiren, "chkTamperSiren")
        Me.chkTamperSiren.BackColor = System.Drawing.SystemColors.Control
        Me.chkTamperSiren.Name = "chkTamperSiren"
        Me.chkTamperSiren.UseVisualStyleBackColor = False
        '
        'chkTamperSonalert
        '
        resources.ApplyResources(Me.chkTamperSonalert, "chkTamperSonalert")
        Me.chkTamperSonalert.BackColor = System.Drawing.SystemColors.Control
        Me.chkTamperSonalert.Name = "chkTamperSonalert"
        Me.chkTamperSonalert.UseVisualStyleBackColor = False
        '
        'chkTamperStrobe
        '
        resources.ApplyResources(Me.chkTamperStrobe, "chkTamperStrobe")
        Me.chkTamperStrobe.BackColor = System.Drawing.SystemColors.Control
        Me.chkTamperStrobe.Name = "chkTamperStrobe"
        Me.chkTamperStrobe.UseVisualStyleBackColor = False
        '
        'grpP64E
        '
        Me.grpP64E.Controls.Add(Me.chkAlarmShortcutMedical)
        Me.grpP64E.Controls.Add(Me.chkAlarmShortcutFire)
        Me.grpP64E.Controls.Add(Me.chkP64E6E)
        Me.grpP64E.Controls.Add(Me.chkAlarm50Hz)
        Me.grpP64E.Controls.Add(Me.chkAlarmArmDisarmChirp)
        Me.grpP64E.Controls.Add(Me.chkAlarmPreMonitor)
        Me.grpP64E.Controls.Add(Me.chkAlarmDay2Second)
        Me.grpP64E.Controls.Add(Me.chkAlarmMonitor2Second)
        resources.ApplyResources(Me.grpP64E, "grpP64E")
        Me.grpP64E.Name = "grpP64E"
        Me.grpP64E.TabStop = False
        '
        'chkAlarmShortcutMedical
        '
        resources.ApplyResources(Me.chkAlarmShortcutMedical, "chkAlarmShortcutMedical")
        Me.chkAlarmShortcutMedical.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmShortcutMedical.Name = "chkAlarmShortcutMedical"
        Me.chkAlarmShortcutMedical.UseVisualStyleBackColor = False
        '
        'chkAlarmShortcutFire
        '
        resources.ApplyResources(Me.chkAlarmShortcutFire, "chkAlarmShortcutFire")
        Me.chkAlarmShortcutFire.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmShortcutFire.Name = "chkAlarmShortcutFire"
        Me.chkAlarmShortcutFire.UseVisualStyleBackColor = False
        '
        'chkP64E6E
        '
        resources.ApplyResources(Me.chkP64E6E, "chkP64E6E")
        Me.chkP64E6E.BackColor = System.Drawing.SystemColors.Control
        Me.chkP64E6E.Name = "chkP64E6E"
        Me.chkP64E6E.UseVisualStyleBackColor = False
        '
        'chkAlarm50Hz
        '
        resources.ApplyResources(Me.chkAlarm50Hz, "chkAlarm50Hz")
        Me.chkAlarm50Hz.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarm50Hz.Name = "chkAlarm50Hz"
        Me.chkAlarm50Hz.UseVisualStyleBackColor = False
        '
        'chkAlarmArmDisarmChirp
        '
        resources.ApplyResources(Me.chkAlarmArmDisarmChirp, "chkAlarmArmDisarmChirp")
        Me.chkAlarmArmDisarmChirp.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmArmDisarmChirp.Name = "chkAlarmArmDisarmChirp"
        Me.chkAlarmArmDisarmChirp.UseVisualStyleBackColor = False
        '
        'chkAlarmPreMonitor
        '
        resources.ApplyResources(Me.chkAlarmPreMonitor, "chkAlarmPreMonitor")
        Me.chkAlarmPreMonitor.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmPreMonitor.Name = "chkAlarmPreMonitor"
        Me.chkAlarmPreMonitor.UseVisualStyleBackColor = False
        '
        'chkAlarmDay2Second
        '
        resources.ApplyResources(Me.chkAlarmDay2Second, "chkAlarmDay2Second")
        Me.chkAlarmDay2Second.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmDay2Second.Name = "chkAlarmDay2Second"
        Me.chkAlarmDay2Second.UseVisualStyleBackColor = False
        '
        'chkAlarmMonitor2Second
        '
        resources.ApplyResources(Me.chkAlarmMonitor2Second, "chkAlarmMonitor2Second")
        Me.chkAlarmMonitor2Second.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmMonitor2Second.Name = "chkAlarmMonitor2Second"
        Me.chkAlarmMonitor2Second.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkAlarmSetExitWait)
        Me.GroupBox1.Controls.Add(Me.chkAlarmDisableDisplay)
        Me.GroupBox1.Controls.Add(Me.chkAlarmAutoExclude)
        Me.GroupBox1.Controls.Add(Me.chkAlarmDuressReset)
        Me.GroupBox1.Controls.Add(Me.chkAlarmTamperLockout)
        Me.GroupBox1.Controls.Add(Me.chkAlarmKeyswitchArmDisarm)
        Me.GroupBox1.Controls.Add(Me.chkAlarmKeyswitchMonitorDisarm)
        Me.GroupBox1.Controls.Add(Me.chkAlarmEntryBeeps)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'chkAlarmSetExitWait
        '
        resources.ApplyResources(Me.chkAlarmSetExitWait, "chkAlarmSetExitWait")
        Me.chkAlarmSetExitWait.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmSetExitWait.Name = "chkAlarmSetExitWait"
        Me.chkAlarmSetExitWait.UseVisualStyleBackColor = False
        '
        'chkAlarmDisableDisplay
        '
        resources.ApplyResources(Me.chkAlarmDisableDisplay, "chkAlarmDisableDisplay")
        Me.chkAlarmDisableDisplay.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmDisableDisplay.Name = "chkAlarmDisableDisplay"
        Me.chkAlarmDisableDisplay.UseVisualStyleBackColor = False
        '
        'chkAlarmAutoExclude
        '
        resources.ApplyResources(Me.chkAlarmAutoExclude, "chkAlarmAutoExclude")
        Me.chkAlarmAutoExclude.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmAutoExclude.Name = "chkAlarmAutoExclude"
        Me.chkAlarmAutoExclude.UseVisualStyleBackColor = False
        '
        'chkAlarmDuressReset
        '
        resources.ApplyResources(Me.chkAlarmDuressReset, "chkAlarmDuressReset")
        Me.chkAlarmDuressReset.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmDuressReset.Name = "chkAlarmDuressReset"
        Me.chkAlarmDuressReset.UseVisualStyleBackColor = False
        '
        'chkAlarmTamperLockout
        '
        resources.ApplyResources(Me.chkAlarmTamperLockout, "chkAlarmTamperLockout")
        Me.chkAlarmTamperLockout.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmTamperLockout.Name = "chkAlarmTamperLockout"
        Me.chkAlarmTamperLockout.UseVisualStyleBackColor = False
        '
        'chkAlarmKeyswitchArmDisarm
        '
        resources.ApplyResources(Me.chkAlarmKeyswitchArmDisarm, "chkAlarmKeyswitchArmDisarm")
        Me.chkAlarmKeyswitchArmDisarm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmKeyswitchArmDisarm.Name = "chkAlarmKeyswitchArmDisarm"
        Me.chkAlarmKeyswitchArmDisarm.UseVisualStyleBackColor = False
        '
        'chkAlarmKeyswitchMonitorDisarm
        '
        resources.ApplyResources(Me.chkAlarmKeyswitchMonitorDisarm, "chkAlarmKeyswitchMonitorDisarm")
        Me.chkAlarmKeyswitchMonitorDisarm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmKeyswitchMonitorDisarm.Name = "chkAlarmKeyswitchMonitorDisarm"
        Me.chkAlarmKeyswitchMonitorDisarm.UseVisualStyleBackColor = False
        '
        'chkAlarmEntryBeeps
        '
        resources.ApplyResources(Me.chkAlarmEntryBeeps, "chkAlarmEntryBeeps")
        Me.chkAlarmEntryBeeps.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmEntryBeeps.Name = "chkAlarmEntryBeeps"
        Me.chkAlarmEntryBeeps.UseVisualStyleBackColor = False
        '
        'grpP62E
        '
        Me.grpP62E.Controls.Add(Me.chkAlarmExitDelayFactor)
        Me.grpP62E.Controls.Add(Me.chkAlarmSirenAutoExclude)
        Me.grpP62E.Controls.Add(Me.chkAlarmShortcutArea2Arm)
        Me.grpP62E.Controls.Add(Me.chkAlarmShortcutArea1Arm)
        Me.grpP62E.Controls.Add(Me.chkAlarmShortcutKeypadPanic)
        Me.grpP62E.Controls.Add(Me.chkAlarmShortcutMonitor)
        Me.grpP62E.Controls.Add(Me.chkAlarmShortcutZoneExclude)
        Me.grpP62E.Controls.Add(Me.chkAlarmShortcutViewMemory)
        resources.ApplyResources(Me.grpP62E, "grpP62E")
        Me.grpP62E.Name = "grpP62E"
        Me.grpP62E.TabStop = False
        '
        'chkAlarmExitDelayFactor
        '
        resources.ApplyResources(Me.chkAlarmExitDelayFactor, "chkAlarmExitDelayFactor")
        Me.chkAlarmExitDelayFactor.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmExitDelayFactor.Name = "chkAlarmExitDelayFactor"
        Me.chkAlarmExitDelayFactor.UseVisualStyleBackColor = False
        '
        'chkAlarmSirenAutoExclude
        '
        resources.ApplyResources(Me.chkAlarmSirenAutoExclude, "chkAlarmSirenAutoExclude")
        Me.chkAlarmSirenAutoExclude.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmSirenAutoExclude.Name = "chkAlarmSirenAutoExclude"
        Me.chkAlarmSirenAutoExclude.UseVisualStyleBackColor = False
        '
        'chkAlarmShortcutArea2Arm
        '
        resources.ApplyResources(Me.chkAlarmShortcutArea2Arm, "chkAlarmShortcutArea2Arm")
        Me.chkAlarmShortcutArea2Arm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmShortcutArea2Arm.Name = "chkAlarmShortcutArea2Arm"
        Me.chkAlarmShortcutArea2Arm.UseVisualStyleBackColor = False
        '
        'chkAlarmShortcutArea1Arm
        '
        resources.ApplyResources(Me.chkAlarmShortcutArea1Arm, "chkAlarmShortcutArea1Arm")
        Me.chkAlarmShortcutArea1Arm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmShortcutArea1Arm.Name = "chkAlarmShortcutArea1Arm"
        Me.chkAlarmShortcutArea1Arm.UseVisualStyleBackColor = False
        '
        'chkAlarmShortcutKeypadPanic
        '
        resources.ApplyResources(Me.chkAlarmShortcutKeypadPanic, "chkAlarmShortcutKeypadPanic")
        Me.chkAlarmShortcutKeypadPanic.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmShortcutKeypadPanic.Name = "chkAlarmShortcutKeypadPanic"
        Me.chkAlarmShortcutKeypadPanic.UseVisualStyleBackColor = False
        '
        'chkAlarmShortcutMonitor
        '
        resources.ApplyResources(Me.chkAlarmShortcutMonitor, "chkAlarmShortcutMonitor")
        Me.chkAlarmShortcutMonitor.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmShortcutMonitor.Name = "chkAlarmShortcutMonitor"
        Me.chkAlarmShortcutMonitor.UseVisualStyleBackColor = False
        '
        'chkAlarmShortcutZoneExclude
        '
        resources.ApplyResources(Me.chkAlarmShortcutZoneExclude, "chkAlarmShortcutZoneExclude")
        Me.chkAlarmShortcutZoneExclude.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmShortcutZoneExclude.Name = "chkAlarmShortcutZoneExclude"
        Me.chkAlarmShortcutZoneExclude.UseVisualStyleBackColor = False
        '
        'chkAlarmShortcutViewMemory
        '
        resources.ApplyResources(Me.chkAlarmShortcutViewMemory, "chkAlarmShortcutViewMemory")
        Me.chkAlarmShortcutViewMemory.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmShortcutViewMemory.Name = "chkAlarmShortcutViewMemory"
        Me.chkAlarmShortcutViewMemory.UseVisualStyleBackColor = False
        '
        'txtAlarmResetTime
        '
        resources.ApplyResources(Me.txtAlarmResetTime, "txtAlarmResetTime")
        Me.txtAlarmResetTime.Name = "txtAlarmResetTime"
        '
        'txtAlarmAreaExitDelay
        '
        resources.ApplyResources(Me.txtAlarmAreaExitDelay, "txtAlarmAreaExitDelay")
        Me.txtAlarmAreaExitDelay.Name = "txtAlarmAreaExitDelay"
        '
        'txtAlarmEntryDelayTime2
        '
        resources.ApplyResources(Me.txtAlarmEntryDelayTime2, "txtAlarmEntryDelayTime2")
        Me.txtAlarmEntryDelayTime2.Name = "txtAlarmEntryDelayTime2"
        '
        'txtAlarmEntryDelayTime1
        '
        resources.ApplyResources(Me.txtAlarmEntryDelayTime1, "txtAlarmEntryDelayTime1")
        Me.txtAlarmEntryDelayTime1.Name = "txtAlarmEntryDelayTime1"
        '
        'lblAlarmResetTime
        '
        Me.lblAlarmResetTime.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblAlarmResetTime, "lblAlarmResetTime")
        Me.lblAlarmResetTime.Name = "lblAlarmResetTime"
        '
        'lblAlarmAreaExitDelay
        '
        Me.lblAlarmAreaExitDelay.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblAlarmAreaExitDelay, "lblAlarmAreaExitDelay")
        Me.lblAlarmAreaExitDelay.Name = "lblAlarmAreaExitDelay"
        '
        'lblAlarmEntryDelayTime2
        '
        Me.lblAlarmEntryDelayTime2.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblAlarmEntryDelayTime2, "lblAlarmEntryDelayTime2")
        Me.lblAlarmEntryDelayTime2.Name = "lblAlarmEntryDelayTime2"
        '
        'lblAlarmEntryDelayTime1
        '
        Me.lblAlarmEntryDelayTime1.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblAlarmEntryDelayTime1, "lblAlarmEntryDelayTime1")
        Me.lblAlarmEntryDelayTime1.Name = "lblAlarmEntryDelayTime1"
        '
        'PictureBox1
        '
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'btnFactoryDefaults
        '
        Me.btnFactoryDefaults.BackColor = System.Drawing.SystemColors.Control
        Me.btnFactoryDefaults.Image = My.Resources.Resources.Default16
        resources.ApplyResources(Me.btnFactoryDefaults, "btnFactoryDefaults")
        Me.btnFactoryDefaults.Name = "btnFactoryDefaults"
        Me.btnFactoryDefaults.UseVisualStyleBackColor = True
        '
        'cboOptionsEOLResistor
        '
        Me.cboOptionsEOLResistor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboOptionsEOLResistor, "cboOptionsEOLResistor")
        Me.cboOptionsEOLResistor.Name = "cboOptionsEOLResistor"
        '
        'lblOptionsEOLResistor
        '
        Me.lblOptionsEOLResistor.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblOptionsEOLResistor, "lblOptionsEOLResistor")
        Me.lblOptionsEOLResistor.Name = "lblOptionsEOLResistor"
        '
        'grpP68E
        '
        Me.grpP68E.Controls.Add(Me.chkP68E7E)
        Me.grpP68E.Controls.Add(Me.chkP68E4E)
        Me.grpP68E.Controls.Add(Me.chkAlarmRadioP68E3E)
        Me.grpP68E.Controls.Add(Me.chkAlarmQuietChirps)
        Me.grpP68E.Controls.Add(Me.chkAlarm24HourZoneFireSiren)
        Me.grpP68E.Controls.Add(Me.chkAlarmArmUnsealWarning)
        Me.grpP68E.Controls.Add(Me.chkP68E2E)
        Me.grpP68E.Controls.Add(Me.chkP68E1E)
        resources.ApplyResources(Me.grpP68E, "grpP68E")
        Me.grpP68E.Name = "grpP68E"
        Me.grpP68E.TabStop = False
        '
        'chkP68E7E
        '
        resources.ApplyResources(Me.chkP68E7E, "chkP68E7E")
        Me.chkP68E7E.BackColor = System.Drawing.SystemColors.Control
        Me.chkP68E7E.Name = "chkP68E7E"
        Me.chkP68E7E.UseVisualStyleBackColor = False
        '
        'chkP68E4E
        '
        resources.ApplyResources(Me.chkP68E4E, "chkP68E4E")
        Me.chkP68E4E.BackColor = System.Drawing.SystemColors.Control
        Me.chkP68E4E.Name = "chkP68E4E"
        Me.chkP68E4E.UseVisualStyleBackColor = False
        '
        'chkAlarmRadioP68E3E
        '
        resources.ApplyResources(Me.chkAlarmRadioP68E3E, "chkAlarmRadioP68E3E")
        Me.chkAlarmRadioP68E3E.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmRadioP68E3E.Name = "chkAlarmRadioP68E3E"
        Me.chkAlarmRadioP68E3E.UseVisualStyleBackColor = False
        '
        'chkAlarmQuietChirps
        '
        resources.ApplyResources(Me.chkAlarmQuietChirps, "chkAlarmQuietChirps")
        Me.chkAlarmQuietChirps.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmQuietChirps.Name = "chkAlarmQuietChirps"
        Me.chkAlarmQuietChirps.UseVisualStyleBackColor = False
        '
        'chkAlarm24HourZoneFireSiren
        '
        resources.ApplyResources(Me.chkAlarm24HourZoneFireSiren, "chkAlarm24HourZoneFireSiren")
        Me.chkAlarm24HourZoneFireSiren.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarm24HourZoneFireSiren.Name = "chkAlarm24HourZoneFireSiren"
        Me.chkAlarm24HourZoneFireSiren.UseVisualStyleBackColor = False
        '
        'chkAlarmArmUnsealWarning
        '
        resources.ApplyResources(Me.chkAlarmArmUnsealWarning, "chkAlarmArmUnsealWarning")
        Me.chkAlarmArmUnsealWarning.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmArmUnsealWarning.Name = "chkAlarmArmUnsealWarning"
        Me.chkAlarmArmUnsealWarning.UseVisualStyleBackColor = False
        '
        'chkP68E2E
        '
        resources.ApplyResources(Me.chkP68E2E, "chkP68E2E")
        Me.chkP68E2E.BackColor = System.Drawing.SystemColors.Control
        Me.chkP68E2E.Name = "chkP68E2E"
        Me.chkP68E2E.UseVisualStyleBackColor = False
        '
        'chkP68E1E
        '
        resources.ApplyResources(Me.chkP68E1E, "chkP68E1E")
        Me.chkP68E1E.BackColor = System.Drawing.SystemColors.Control
        Me.chkP68E1E.Name = "chkP68E1E"
        Me.chkP68E1E.UseVisualStyleBackColor = False
        '
        'grpP69E
        '
        Me.grpP69E.Controls.Add(Me.chkP69E8E)
        Me.grpP69E.Controls.Add(Me.chkP69E7E)
        Me.grpP69E.Controls.Add(Me.chkAlarmDisableMainsFail)
        Me.grpP69E.Controls.Add(Me.chkAlarmRadioKeyMonitor)
        Me.grpP69E.Controls.Add(Me.chkAlarmArm6Beeps)
        Me.grpP69E.Controls.Add(Me.chkAlarmQuietMonitorSiren)
        Me.grpP69E.Controls.Add(Me.chkAlarmPulseArea2Output)
        Me.grpP69E.Controls.Add(Me.chkP69E1E)
        resources.ApplyResources(Me.grpP69E, "grpP69E")
        Me.grpP69E.Name = "grpP69E"
        Me.grpP69E.TabStop = False
        '
        'chkP69E8E
        '
        resources.ApplyResources(Me.chkP69E8E, "chkP69E8E")
        Me.chkP69E8E.BackColor = System.Drawing.SystemColors.Control
        Me.chkP69E8E.Name = "chkP69E8E"
        Me.chkP69E8E.UseVisualStyleBackColor = False
        '
        'chkP69E7E
        '
        resources.ApplyResources(Me.chkP69E7E, "chkP69E7E")
        Me.chkP69E7E.BackColor = System.Drawing.SystemColors.Control
        Me.chkP69E7E.Name = "chkP69E7E"
        Me.chkP69E7E.UseVisualStyleBackColor = False
        '
        'chkAlarmDisableMainsFail
        '
        resources.ApplyResources(Me.chkAlarmDisableMainsFail, "chkAlarmDisableMainsFail")
        Me.chkAlarmDisableMainsFail.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmDisableMainsFail.Name = "chkAlarmDisableMainsFail"
        Me.chkAlarmDisableMainsFail.UseVisualStyleBackColor = False
        '
        'chkAlarmRadioKeyMonitor
        '
        resources.ApplyResources(Me.chkAlarmRadioKeyMonitor, "chkAlarmRadioKeyMonitor")
        Me.chkAlarmRadioKeyMonitor.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmRadioKeyMonitor.Name = "chkAlarmRadioKeyMonitor"
        Me.chkAlarmRadioKeyMonitor.UseVisualStyleBackColor = False
        '
        'chkAlarmArm6Beeps
        '
        resources.ApplyResources(Me.chkAlarmArm6Beeps, "chkAlarmArm6Beeps")
        Me.chkAlarmArm6Beeps.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmArm6Beeps.Name = "chkAlarmArm6Beeps"
        Me.chkAlarmArm6Beeps.UseVisualStyleBackColor = False
        '
        'chkAlarmQuietMonitorSiren
        '
        resources.ApplyResources(Me.chkAlarmQuietMonitorSiren, "chkAlarmQuietMonitorSiren")
        Me.chkAlarmQuietMonitorSiren.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmQuietMonitorSiren.Name = "chkAlarmQuietMonitorSiren"
        Me.chkAlarmQuietMonitorSiren.UseVisualStyleBackColor = False
        '
        'chkAlarmPulseArea2Output
        '
        resources.ApplyResources(Me.chkAlarmPulseArea2Output, "chkAlarmPulseArea2Output")
        Me.chkAlarmPulseArea2Output.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmPulseArea2Output.Name = "chkAlarmPulseArea2Output"
        Me.chkAlarmPulseArea2Output.UseVisualStyleBackColor = False
        '
        'chkP69E1E
        '
        resources.ApplyResources(Me.chkP69E1E, "chkP69E1E")
        Me.chkP69E1E.BackColor = System.Drawing.SystemColors.Control
        Me.chkP69E1E.Name = "chkP69E1E"
        Me.chkP69E1E.UseVisualStyleBackColor = False
        '
        'grpSupervision
        '
        Me.grpSupervision.Controls.Add(Me.chkAlarmSupervisionAux2)
        Me.grpSupervision.Controls.Add(Me.chkAlarmSupervisionP66E5E)
        Me.grpSupervision.Controls.Add(Me.txtAlarmSupervisoryTime)
        Me.grpSupervision.Controls.Add(Me.lblAlarmSupervisoryTime)
        Me.grpSupervision.Controls.Add(Me.lblAlarmSupervisoryRate)
        Me.grpSupervision.Controls.Add(Me.chkAlarmSupervisionReset)
        Me.grpSupervision.Controls.Add(Me.chkAlarmSupervisionSiren)
        Me.grpSupervision.Controls.Add(Me.chkAlarmSupervisionSonalert)
        Me.grpSupervision.Controls.Add(Me.chkAlarmSupervisionStrobe)
        Me.grpSupervision.Controls.Add(Me.cboAlarmSupervisoryRate)
        resources.ApplyResources(Me.grpSupervision, "grpSupervision")
        Me.grpSupervision.Name = "grpSupervision"
        Me.grpSupervision.TabStop = False
        '
        'chkAlarmSupervisionAux2
        '
        resources.ApplyResources(Me.chkAlarmSupervisionAux2, "chkAlarmSupervisionAux2")
        Me.chkAlarmSupervisionAux2.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmSupervisionAux2.Name = "chkAlarmSupervisionAux2"
        Me.chkAlarmSupervisionAux2.UseVisualStyleBackColor = False
        '
        'chkAlarmSupervisionP66E5E
        '
        resources.ApplyResources(Me.chkAlarmSupervisionP66E5E, "chkAlarmSupervisionP66E5E")
        Me.chkAlarmSupervisionP66E5E.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmSupervisionP66E5E.Name = "chkAlarmSupervisionP66E5E"
        Me.chkAlarmSupervisionP66E5E.UseVisualStyleBackColor = False
        '
        'txtAlarmSupervisoryTime
        '
        resources.ApplyResources(Me.txtAlarmSupervisoryTime, "txtAlarmSupervisoryTime")
        Me.txtAlarmSupervisoryTime.Name = "txtAlarmSupervisoryTime"
        '
        'lblAlarmSupervisoryTime
        '
        Me.lblAlarmSupervisoryTime.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblAlarmSupervisoryTime, "lblAlarmSupervisoryTime")
        Me.lblAlarmSupervisoryTime.Name = "lblAlarmSupervisoryTime"
        '
        'lblAlarmSupervisoryRate
        '
        Me.lblAlarmSupervisoryRate.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblAlarmSupervisoryRate, "lblAlarmSupervisoryRate")
        Me.lblAlarmSupervisoryRate.Name = "lblAlarmSupervisoryRate"
        '
        'chkAlarmSupervisionReset
        '
        resources.ApplyResources(Me.chkAlarmSupervisionReset, "chkAlarmSupervisionReset")
        Me.chkAlarmSupervisionReset.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmSupervisionReset.Name = "chkAlarmSupervisionReset"
        Me.chkAlarmSupervisionReset.UseVisualStyleBackColor = False
        '
        'chkAlarmSupervisionSiren
        '
        resources.ApplyResources(Me.chkAlarmSupervisionSiren, "chkAlarmSupervisionSiren")
        Me.chkAlarmSupervisionSiren.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmSupervisionSiren.Name = "chkAlarmSupervisionSiren"
        Me.chkAlarmSupervisionSiren.UseVisualStyleBackColor = False
        '
        'chkAlarmSupervisionSonalert
        '
        resources.ApplyResources(Me.chkAlarmSupervisionSonalert, "chkAlarmSupervisionSonalert")
        Me.chkAlarmSupervisionSonalert.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmSupervisionSonalert.Name = "chkAlarmSupervisionSonalert"
        Me.chkAlarmSupervisionSonalert.UseVisualStyleBackColor = False
        '
        'chkAlarmSupervisionStrobe
        '
        resources.ApplyResources(Me.chkAlarmSupervisionStrobe, "chkAlarmSupervisionStrobe")
        Me.chkAlarmSupervisionStrobe.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmSupervisionStrobe.Name = "chkAlarmSupervisionStrobe"
        Me.chkAlarmSupervisionStrobe.UseVisualStyleBackColor = False
        '
        'cboAlarmSupervisoryRate
        '
        Me.cboAlarmSupervisoryRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboAlarmSupervisoryRate, "cboAlarmSupervisoryRate")
        Me.cboAlarmSupervisoryRate.Name = "cboAlarmSupervisoryRate"
        '
        'grpOutputExpander
        '
        Me.grpOutputExpander.Controls.Add(Me.chkUserCodes13To15OutputPulse)
        Me.grpOutputExpander.Controls.Add(Me.chkExpanderFormat2)
        Me.grpOutputExpander.Controls.Add(Me.chkAlarmExcludeXpander)
        Me.grpOutputExpander.Controls.Add(Me.chkAlarmDayXpander)
        Me.grpOutputExpander.Controls.Add(Me.chkAlarmAlternateFormat)
        Me.grpOutputExpander.Controls.Add(Me.chkAlarmOutputExpansion)
        resources.ApplyResources(Me.grpOutputExpander, "grpOutputExpander")
        Me.grpOutputExpander.Name = "grpOutputExpander"
        Me.grpOutputExpander.TabStop = False
        '
        'chkUserCodes13To15OutputPulse
        '
        resources.ApplyResources(Me.chkUserCodes13To15OutputPulse, "chkUserCodes13To15OutputPulse")
        Me.chkUserCodes13To15OutputPulse.BackColor = System.Drawing.SystemColors.Control
        Me.chkUserCodes13To15OutputPulse.Name = "chkUserCodes13To15OutputPulse"
        Me.chkUserCodes13To15OutputPulse.UseVisualStyleBackColor = False
        '
        'chkExpanderFormat2
        '
        resources.ApplyResources(Me.chkExpanderFormat2, "chkExpanderFormat2")
        Me.chkExpanderFormat2.BackColor = System.Drawing.SystemColors.Control
        Me.chkExpanderFormat2.Name = "chkExpanderFormat2"
        Me.chkExpanderFormat2.UseVisualStyleBackColor = False
        '
        'chkAlarmExcludeXpander
        '
        resources.ApplyResources(Me.chkAlarmExcludeXpander, "chkAlarmExcludeXpander")
        Me.chkAlarmExcludeXpander.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmExcludeXpander.Name = "chkAlarmExcludeXpander"
        Me.chkAlarmExcludeXpander.UseVisualStyleBackColor = False
        '
        'chkAlarmDayXpander
        '
        resources.ApplyResources(Me.chkAlarmDayXpander, "chkAlarmDayXpander")
        Me.chkAlarmDayXpander.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmDayXpander.Name = "chkAlarmDayXpander"
        Me.chkAlarmDayXpander.UseVisualStyleBackColor = False
        '
        'chkAlarmAlternateFormat
        '
        resources.ApplyResources(Me.chkAlarmAlternateFormat, "chkAlarmAlternateFormat")
        Me.chkAlarmAlternateFormat.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmAlternateFormat.Name = "chkAlarmAlternateFormat"
        Me.chkAlarmAlternateFormat.UseVisualStyleBackColor = False
        '
        'chkAlarmOutputExpansion
        '
        resources.ApplyResources(Me.chkAlarmOutputExpansion, "chkAlarmOutputExpansion")
        Me.chkAlarmOutputExpansion.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmOutputExpansion.Name = "chkAlarmOutputExpansion"
        Me.chkAlarmOutputExpansion.UseVisualStyleBackColor = False
        '
        'grpP120E
        '
        Me.grpP120E.Controls.Add(Me.chkAlarmKeyswitchArea2DisarmAllowed)
        Me.grpP120E.Controls.Add(Me.chkAlarmSlowEntryTimer1)
        Me.grpP120E.Controls.Add(Me.chkAlarmSmartBeep)
        Me.grpP120E.Controls.Add(Me.chkAlarmKeyswitchDisarmOnly)
        Me.grpP120E.Controls.Add(Me.chkAlarmKeyswitchArmOnly)
        Me.grpP120E.Controls.Add(Me.chkAlarmKeyswitchLatched)
        Me.grpP120E.Controls.Add(Me.chkAlarmMonitorArmChirps)
        Me.grpP120E.Controls.Add(Me.chkAlarmMonitor4ButtonKey)
        resources.ApplyResources(Me.grpP120E, "grpP120E")
        Me.grpP120E.Name = "grpP120E"
        Me.grpP120E.TabStop = False
        '
        'chkAlarmKeyswitchArea2DisarmAllowed
        '
        resources.ApplyResources(Me.chkAlarmKeyswitchArea2DisarmAllowed, "chkAlarmKeyswitchArea2DisarmAllowed")
        Me.chkAlarmKeyswitchArea2DisarmAllowed.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmKeyswitchArea2DisarmAllowed.Name = "chkAlarmKeyswitchArea2DisarmAllowed"
        Me.chkAlarmKeyswitchArea2DisarmAllowed.UseVisualStyleBackColor = False
        '
        'chkAlarmSlowEntryTimer1
        '
        resources.ApplyResources(Me.chkAlarmSlowEntryTimer1, "chkAlarmSlowEntryTimer1")
        Me.chkAlarmSlowEntryTimer1.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmSlowEntryTimer1.Name = "chkAlarmSlowEntryTimer1"
        Me.chkAlarmSlowEntryTimer1.UseVisualStyleBackColor = False
        '
        'chkAlarmSmartBeep
        '
        resources.ApplyResources(Me.chkAlarmSmartBeep, "chkAlarmSmartBeep")
        Me.chkAlarmSmartBeep.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmSmartBeep.Name = "chkAlarmSmartBeep"
        Me.chkAlarmSmartBeep.UseVisualStyleBackColor = False
        '
        'chkAlarmKeyswitchDisarmOnly
        '
        resources.ApplyResources(Me.chkAlarmKeyswitchDisarmOnly, "chkAlarmKeyswitchDisarmOnly")
        Me.chkAlarmKeyswitchDisarmOnly.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmKeyswitchDisarmOnly.Name = "chkAlarmKeyswitchDisarmOnly"
        Me.chkAlarmKeyswitchDisarmOnly.UseVisualStyleBackColor = False
        '
        'chkAlarmKeyswitchArmOnly
        '
        resources.ApplyResources(Me.chkAlarmKeyswitchArmOnly, "chkAlarmKeyswitchArmOnly")
        Me.chkAlarmKeyswitchArmOnly.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmKeyswitchArmOnly.Name = "chkAlarmKeyswitchArmOnly"
        Me.chkAlarmKeyswitchArmOnly.UseVisualStyleBackColor = False
        '
        'chkAlarmKeyswitchLatched
        '
        resources.ApplyResources(Me.chkAlarmKeyswitchLatched, "chkAlarmKeyswitchLatched")
        Me.chkAlarmKeyswitchLatched.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmKeyswitchLatched.Name = "chkAlarmKeyswitchLatched"
        Me.chkAlarmKeyswitchLatched.UseVisualStyleBackColor = False
        '
        'chkAlarmMonitorArmChirps
        '
        resources.ApplyResources(Me.chkAlarmMonitorArmChirps, "chkAlarmMonitorArmChirps")
        Me.chkAlarmMonitorArmChirps.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmMonitorArmChirps.Name = "chkAlarmMonitorArmChirps"
        Me.chkAlarmMonitorArmChirps.UseVisualStyleBackColor = False
        '
        'chkAlarmMonitor4ButtonKey
        '
        resources.ApplyResources(Me.chkAlarmMonitor4ButtonKey, "chkAlarmMonitor4ButtonKey")
        Me.chkAlarmMonitor4ButtonKey.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmMonitor4ButtonKey.Name = "chkAlarmMonitor4ButtonKey"
        Me.chkAlarmMonitor4ButtonKey.UseVisualStyleBackColor = False
        '
        'grpKeypadButtonOptions
        '
        Me.grpKeypadButtonOptions.Controls.Add(Me.chkP126E8E)
        Me.grpKeypadButtonOptions.Controls.Add(Me.chkP126E7E)
        Me.grpKeypadButtonOptions.Controls.Add(Me.chkP126E6E)
        Me.grpKeypadButtonOptions.Controls.Add(Me.chkKeypadChimeEntryDayMode)
        Me.grpKeypadButtonOptions.Controls.Add(Me.chkKeypadChimeEntryMonitorMode)
        Me.grpKeypadButtonOptions.Controls.Add(Me.chkKeypadDoubleKeyPanic)
        Me.grpKeypadButtonOptions.Controls.Add(Me.chkKeypadDoubleKeyFire)
        Me.grpKeypadButtonOptions.Controls.Add(Me.chkKeypadDoubleKeyMedical)
        resources.ApplyResources(Me.grpKeypadButtonOptions, "grpKeypadButtonOptions")
        Me.grpKeypadButtonOptions.Name = "grpKeypadButtonOptions"
        Me.grpKeypadButtonOptions.TabStop = False
        '
        'chkP126E8E
        '
        resources.ApplyResources(Me.chkP126E8E, "chkP126E8E")
        Me.chkP126E8E.BackColor = System.Drawing.SystemColors.Control
        Me.chkP126E8E.Name = "chkP126E8E"
        Me.chkP126E8E.UseVisualStyleBackColor = False
        '
        'chkP126E7E
        '
        resources.ApplyResources(Me.chkP126E7E, "chkP126E7E")
        Me.chkP126E7E.BackColor = System.Drawing.SystemColors.Control
        Me.chkP126E7E.Name = "chkP126E7E"
        Me.chkP126E7E.UseVisualStyleBackColor = False
        '
        'chkP126E6E
        '
        resources.ApplyResources(Me.chkP126E6E, "chkP126E6E")
        Me.chkP126E6E.BackColor = System.Drawing.SystemColors.Control
        Me.chkP126E6E.Name = "chkP126E6E"
        Me.chkP126E6E.UseVisualStyleBackColor = False
        '
        'chkKeypadChimeEntryDayMode
        '
        resources.ApplyResources(Me.chkKeypadChimeEntryDayMode, "chkKeypadChimeEntryDayMode")
        Me.chkKeypadChimeEntryDayMode.BackColor = System.Drawing.SystemColors.Control
        Me.chkKeypadChimeEntryDayMode.Name = "chkKeypadChimeEntryDayMode"
        Me.chkKeypadChimeEntryDayMode.UseVisualStyleBackColor = False
        '
        'chkKeypadChimeEntryMonitorMode
        '
        resources.ApplyResources(Me.chkKeypadChimeEntryMonitorMode, "chkKeypadChimeEntryMonitorMode")
        Me.chkKeypadChimeEntryMonitorMode.BackColor = System.Drawing.SystemColors.Control
        Me.chkKeypadChimeEntryMonitorMode.Name = "chkKeypadChimeEntryMonitorMode"
        Me.chkKeypadChimeEntryMonitorMode.UseVisualStyleBackColor = False
        '
        'chkKeypadDoubleKeyPanic
        '
        resources.ApplyResources(Me.chkKeypadDoubleKeyPanic, "chkKeypadDoubleKeyPanic")
        Me.chkKeypadDoubleKeyPanic.BackColor = System.Drawing.SystemColors.Control
        Me.chkKeypadDoubleKeyPanic.Name = "chkKeypadDoubleKeyPanic"
        Me.chkKeypadDoubleKeyPanic.UseVisualStyleBackColor = False
        '
        'chkKeypadDoubleKeyFire
        '
        resources.ApplyResources(Me.chkKeypadDoubleKeyFire, "chkKeypadDoubleKeyFire")
        Me.chkKeypadDoubleKeyFire.BackColor = System.Drawing.SystemColors.Control
        Me.chkKeypadDoubleKeyFire.Name = "chkKeypadDoubleKeyFire"
        Me.chkKeypadDoubleKeyFire.UseVisualStyleBackColor = False
        '
        'chkKeypadDoubleKeyMedical
        '
        resources.ApplyResources(Me.chkKeypadDoubleKeyMedical, "chkKeypadDoubleKeyMedical")
        Me.chkKeypadDoubleKeyMedical.BackColor = System.Drawing.SystemColors.Control
        Me.chkKeypadDoubleKeyMedical.Name = "chkKeypadDoubleKeyMedical"
        Me.chkKeypadDoubleKeyMedical.UseVisualStyleBackColor = False
        '
        'picOptionsEOLResistor
        '
        resources.ApplyResources(Me.picOptionsEOLResistor, "picOptionsEOLResistor")
        Me.picOptionsEOLResistor.Name = "picOptionsEOLResistor"
        Me.picOptionsEOLResistor.TabStop = False
        '
        'txtChirpSirenLevel
        '
        resources.ApplyResources(Me.txtChirpSirenLevel, "txtChirpSirenLevel")
        Me.txtChirpSirenLevel.Name = "txtChirpSirenLevel"
        '
        'txtFireSirenLevel
        '
        resources.ApplyResources(Me.txtFireSirenLevel, "txtFireSirenLevel")
        Me.txtFireSirenLevel.Name = "txtFireSirenLevel"
        '
        'txtAlarmSirenLevel
        '
        resources.ApplyResources(Me.txtAlarmSirenLevel, "txtAlarmSirenLevel")
        Me.txtAlarmSirenLevel.Name = "txtAlarmSirenLevel"
        '
        'lblChirpSirenLevel
        '
        Me.lblChirpSirenLevel.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblChirpSirenLevel, "lblChirpSirenLevel")
        Me.lblChirpSirenLevel.Name = "lblChirpSirenLevel"
        '
        'lblFireSirenLevel
        '
        Me.lblFireSirenLevel.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblFireSirenLevel, "lblFireSirenLevel")
        Me.lblFireSirenLevel.Name = "lblFireSirenLevel"
        '
        'lblAlarmSirenLevel
        '
        Me.lblAlarmSirenLevel.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblAlarmSirenLevel, "lblAlarmSirenLevel")
        Me.lblAlarmSirenLevel.Name = "lblAlarmSirenLevel"
        '
        'txtVoiceLocation
        '
        resources.ApplyResources(Me.txtVoiceLocation, "txtVoiceLocation")
        Me.txtVoiceLocation.Name = "txtVoiceLocation"
        '
        'lblVoiceLocation
        '
        Me.lblVoiceLocation.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblVoiceLocation, "lblVoiceLocation")
        Me.lblVoiceLocation.Name = "lblVoiceLocation"
        '
        'pageD8_D16MainOptions
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.txtVoiceLocation)
        Me.Controls.Add(Me.lblVoiceLocation)
        Me.Controls.Add(Me.txtChirpSirenLevel)
        Me.Controls.Add(Me.txtFireSirenLevel)
        Me.Controls.Add(Me.txtAlarmSirenLevel)
        Me.Controls.Add(Me.lblChirpSirenLevel)
        Me.Controls.Add(Me.lblFireSirenLevel)
        Me.Controls.Add(Me.lblAlarmSirenLevel)
        Me.Controls.Add(Me.picOptionsEOLResistor)
        Me.Controls.Add(Me.grpKeypadButtonOptions)
        Me.Controls.Add(Me.cboOptionsEOLResistor)
        Me.Controls.Add(Me.lblOptionsEOLResistor)
        Me.Controls.Add(Me.grpP68E)
        Me.Controls.Add(Me.grpP69E)
        Me.Controls.Add(Me.grpSupervision)
        Me.Controls.Add(Me.grpOutputExpander)
        Me.Controls.Add(Me.grpP120E)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.grpDay)
        Me.Controls.Add(Me.grpMonitor)
        Me.Controls.Add(Me.grpPanic)
        Me.Controls.Add(Me.grpTamper)
        Me.Controls.Add(Me.grpP64E)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnFactoryDefaults)
        Me.Controls.Add(Me.grpP62E)
        Me.Controls.Add(Me.txtAlarmResetTime)
        Me.Controls.Add(Me.txtAlarmAreaExitDelay)
        Me.Controls.Add(Me.txtAlarmEntryDelayTime2)
        Me.Controls.Add(Me.txtAlarmEntryDelayTime1)
        Me.Controls.Add(Me.lblAlarmResetTime)
        Me.Controls.Add(Me.lblAlarmAreaExitDelay)
        Me.Controls.Add(Me.lblAlarmEntryDelayTime2)
        Me.Controls.Add(Me.lblAlarmEntryDelayTime1)
        Me.Name = "pageD8_D16MainOptions"
        Me.grpDay.ResumeLayout(False)
        Me.grpDay.PerformLayout()
        Me.grpMonitor.ResumeLayout(False)
        Me.grpMonitor.PerformLayout()
        Me.grpPanic.ResumeLayout(False)
        Me.grpPanic.PerformLayout()
        Me.grpTamper.ResumeLayout(False)
        Me.grpTamper.PerformLayout()
        Me.grpP64E.ResumeLayout(False)
        Me.grpP64E.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.grpP62E.ResumeLayout(False)
        Me.grpP62E.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpP68E.ResumeLayout(False)
        Me.grpP68E.PerformLayout()
        Me.grpP69E.ResumeLayout(False)
        Me.grpP69E.PerformLayout()
        Me.grpSupervision.ResumeLayout(False)
        Me.grpSupervision.PerformLayout()
        Me.grpOutputExpander.ResumeLayout(False)
        Me.grpOutputExpander.PerformLayout()
        Me.grpP120E.ResumeLayout(False)
        Me.grpP120E.PerformLayout()
        Me.grpKeypadButtonOptions.ResumeLayout(False)
        Me.grpKeypadButtonOptions.PerformLayout()
        CType(Me.picOptionsEOLResistor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
