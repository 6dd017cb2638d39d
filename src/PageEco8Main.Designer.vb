<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pageEco8Main
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pageEco8Main))
        Me.grpDay = New System.Windows.Forms.GroupBox
        Me.chkDayReset = New System.Windows.Forms.CheckBox
        Me.chkDaySiren = New System.Windows.Forms.CheckBox
        Me.chkDaySonalert = New System.Windows.Forms.CheckBox
        Me.chkDayStrobe = New System.Windows.Forms.CheckBox
        Me.grpMonitor = New System.Windows.Forms.GroupBox
        Me.chkMonitorReset = New System.Windows.Forms.CheckBox
        Me.chkMonitorSiren = New System.Windows.Forms.CheckBox
        Me.chkMonitorSonalert = New System.Windows.Forms.CheckBox
        Me.chkMonitorStrobe = New System.Windows.Forms.CheckBox
        Me.grpPanic = New System.Windows.Forms.GroupBox
        Me.chkPanicReset = New System.Windows.Forms.CheckBox
        Me.chkPanicSiren = New System.Windows.Forms.CheckBox
        Me.chkPanicSonalert = New System.Windows.Forms.CheckBox
        Me.chkPanicStrobe = New System.Windows.Forms.CheckBox
        Me.grpTamper = New System.Windows.Forms.GroupBox
        Me.chkTamperReset = New System.Windows.Forms.CheckBox
        Me.chkTamperSiren = New System.Windows.Forms.CheckBox
        Me.chkTamperSonalert = New System.Windows.Forms.CheckBox
        Me.chkTamperStrobe = New System.Windows.Forms.CheckBox
        Me.grpP64E = New System.Windows.Forms.GroupBox
        Me.chkAlarmShortcutMedical = New System.Windows.Forms.CheckBox
        Me.chkAlarmShortcutFire = New System.Windows.Forms.CheckBox
        Me.chkAlarmDoubleKeyPanic = New System.Windows.Forms.CheckBox
        Me.chkAlarm50Hz = New System.Windows.Forms.CheckBox
        Me.chkAlarmArmDisarmChirp = New System.Windows.Forms.CheckBox
        Me.chkAlarmChime = New System.Windows.Forms.CheckBox
        Me.chkAlarmDay2Second = New System.Windows.Forms.CheckBox
        Me.chkAlarmMonitor2Second = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkAlarmSetExitWait = New System.Windows.Forms.CheckBox
        Me.chkAlarmDisableDisplay = New System.Windows.Forms.CheckBox
        Me.chkAlarmAutoExclude = New System.Windows.Forms.CheckBox
        Me.chkAlarmDuressReset = New System.Windows.Forms.CheckBox
        Me.chkAlarmTamperLockout = New System.Windows.Forms.CheckBox
        Me.chkAlarmKeyswitchArmDisarm = New System.Windows.Forms.CheckBox
        Me.chkAlarmKeyswitchMonitorDisarm = New System.Windows.Forms.CheckBox
        Me.chkAlarmEntryBeeps = New System.Windows.Forms.CheckBox
        Me.btnFactoryDefaults = New System.Windows.Forms.Button
        Me.grpP62E = New System.Windows.Forms.GroupBox
        Me.chkAlarmExitDelayFactor = New System.Windows.Forms.CheckBox
        Me.chkAlarmSirenAutoExclude = New System.Windows.Forms.CheckBox
        Me.chkAlarmShortcutArea2Arm = New System.Windows.Forms.CheckBox
        Me.chkAlarmShortcutArea1Arm = New System.Windows.Forms.CheckBox
        Me.chkAlarmSmokeOutputResetOnAux1 = New System.Windows.Forms.CheckBox
        Me.chkAlarmShortcutMonitor = New System.Windows.Forms.CheckBox
        Me.chkAlarmShortcutZoneExclude = New System.Windows.Forms.CheckBox
        Me.chkAlarmShortcutViewMemory = New System.Windows.Forms.CheckBox
        Me.txtAlarmResetTime = New System.Windows.Forms.TextBox
        Me.txtAlarmExitDelay = New System.Windows.Forms.TextBox
        Me.txtAlarmEntryDelayTime = New System.Windows.Forms.TextBox
        Me.lblAlarmResetTime = New System.Windows.Forms.Label
        Me.lblAlarmExitDelay = New System.Windows.Forms.Label
        Me.lblAlarmEntryDelayTime = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.grpDay.SuspendLayout()
        Me.grpMonitor.SuspendLayout()
        Me.grpPanic.SuspendLayout()
        Me.grpTamper.SuspendLayout()
        Me.grpP64E.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.grpP62E.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpDay
        '
        Me.grpDay.Controls.Add(Me.chkDayReset)
        Me.grpDay.Controls.Add(Me.chkDaySiren)
        Me.grpDay.Controls.Add(Me.chkDaySonalert)
        Me.grpDay.Controls.Add(Me.chkDayStrobe)
        Me.grpDay.Location = New System.Drawing.Point(518, 136)
        Me.grpDay.Name = "grpDay"
        Me.grpDay.Size = New System.Drawing.Size(140, 110)
        Me.grpDay.TabIndex = 14
        Me.grpDay.TabStop = False
        Me.grpDay.Text = "P63E: Day Outputs"
        '
        'chkDayReset
        '
        Me.chkDayReset.BackColor = System.Drawing.SystemColors.Control
        Me.chkDayReset.Location = New System.Drawing.Point(10, 20)
        Me.chkDayReset.Name = "chkDayReset"
        Me.chkDayReset.Size = New System.Drawing.Size(120, 16)
        Me.chkDayReset.TabIndex = 0
        Me.chkDayReset.Text = "P63E5E: Reset"
        Me.chkDayReset.UseVisualStyleBackColor = False
        '
        'chkDaySiren
        '
        Me.chkDaySiren.BackColor = System.Drawing.SystemColors.Control
        Me.chkDaySiren.Location = New System.Drawing.Point(10, 80)
        Me.chkDaySiren.Name = "chkDaySiren"
        Me.chkDaySiren.Size = New System.Drawing.Size(120, 16)
        Me.chkDaySiren.TabIndex = 3
        Me.chkDaySiren.Text = "P63E8E: Siren"
        Me.chkDaySiren.UseVisualStyleBackColor = False
        '
        'chkDaySonalert
        '
        Me.chkDaySonalert.BackColor = System.Drawing.SystemColors.Control
        Me.chkDaySonalert.Location = New System.Drawing.Point(10, 60)
        Me.chkDaySonalert.Name = "chkDaySonalert"
        Me.chkDaySonalert.Size = New System.Drawing.Size(120, 16)
        Me.chkDaySonalert.TabIndex = 2
        Me.chkDaySonalert.Text = "P63E7E: Sonalert"
        Me.chkDaySonalert.UseVisualStyleBackColor = False
        '
        'chkDayStrobe
        '
        Me.chkDayStrobe.BackColor = System.Drawing.SystemColors.Control
        Me.chkDayStrobe.Location = New System.Drawing.Point(10, 40)
        Me.chkDayStrobe.Name = "chkDayStrobe"
        Me.chkDayStrobe.Size = New System.Drawing.Size(120, 16)
        Me.chkDayStrobe.TabIndex = 1
        Me.chkDayStrobe.Text = "P63E6E: Strobe"
        Me.chkDayStrobe.UseVisualStyleBackColor = False
        '
        'grpMonitor
        '
        Me.grpMonitor.Controls.Add(Me.chkMonitorReset)
        Me.grpMonitor.Controls.Add(Me.chkMonitorSiren)
        Me.grpMonitor.Controls.Add(Me.chkMonitorSonalert)
        Me.grpMonitor.Controls.Add(Me.chkMonitorStrobe)
        Me.grpMonitor.Location = New System.Drawing.Point(518, 16)
        Me.grpMonitor.Name = "grpMonitor"
        Me.grpMonitor.Size = New System.Drawing.Size(140, 110)
        Me.grpMonitor.TabIndex = 13
        Me.grpMonitor.TabStop = False
        Me.grpMonitor.Text = "P63E: Home Outputs"
        '
        'chkMonitorReset
        '
        Me.chkMonitorReset.BackColor = System.Drawing.SystemColors.Control
        Me.chkMonitorReset.Location = New System.Drawing.Point(10, 20)
        Me.chkMonitorReset.Name = "chkMonitorReset"
        Me.chkMonitorReset.Size = New System.Drawing.Size(120, 16)
        Me.chkMonitorReset.TabIndex = 0
        Me.chkMonitorReset.Text = "P63E1E: Reset"
        Me.chkMonitorReset.UseVisualStyleBackColor = False
        '
        'chkMonitorSiren
        '
        Me.chkMonitorSiren.BackColor = System.Drawing.SystemColors.Control
        Me.chkMonitorSiren.Location = New System.Drawing.Point(10, 80)
        Me.chkMonitorSiren.Name = "chkMonitorSiren"
        Me.chkMonitorSiren.Size = New System.Drawing.Size(120, 16)
        Me.chkMonitorSiren.TabIndex = 3
        Me.chkMonitorSiren.Text = "P63E4E: Siren"
        Me.chkMonitorSiren.UseVisualStyleBackColor = False
        '
        'chkMonitorSonalert
        '
        Me.chkMonitorSonalert.BackColor = System.Drawing.SystemColors.Control
        Me.chkMonitorSonalert.Location = New System.Drawing.Point(10, 60)
        Me.chkMonitorSonalert.Name = "chkMonitorSonalert"
        Me.chkMonitorSonalert.Size = New System.Drawing.Size(120, 16)
        Me.chkMonitorSonalert.TabIndex = 2
        Me.chkMonitorSonalert.Text = "P63E3E: Sonalert"
        Me.chkMonitorSonalert.UseVisualStyleBackColor = False
        '
        'chkMonitorStrobe
        '
        Me.chkMonitorStrobe.BackColor = System.Drawing.SystemColors.Control
        Me.chkMonitorStrobe.Location = New System.Drawing.Point(10, 40)
        Me.chkMonitorStrobe.Name = "chkMonitorStrobe"
        Me.chkMonitorStrobe.Size = New System.Drawing.Size(120, 16)
        Me.chkMonitorStrobe.TabIndex = 1
        Me.chkMonitorStrobe.Text = "P63E2E: Strobe"
        Me.chkMonitorStrobe.UseVisualStyleBackColor = False
        '
        'grpPanic
        '
        Me.grpPanic.Controls.Add(Me.chkPanicReset)
        Me.grpPanic.Controls.Add(Me.chkPanicSiren)
        Me.grpPanic.Controls.Add(Me.chkPanicSonalert)
        Me.grpPanic.Controls.Add(Me.chkPanicStrobe)
        Me.grpPanic.Location = New System.Drawing.Point(263, 136)
        Me.grpPanic.Name = "grpPanic"
        Me.grpPanic.Size = New System.Drawing.Size(140, 110)
        Me.grpPanic.TabIndex = 11
        Me.grpPanic.TabStop = False
        Me.grpPanic.Text = "P61E: Panic Outputs"
        '
        'chkPanicReset
        '
        Me.chkPanicReset.BackColor = System.Drawing.SystemColors.Control
        Me.chkPanicReset.Location = New System.Drawing.Point(10, 20)
        Me.chkPanicReset.Name = "chkPanicReset"
        Me.chkPanicReset.Size = New System.Drawing.Size(120, 16)
        Me.chkPanicReset.TabIndex = 0
        Me.chkPanicReset.Text = "P61E5E: Reset"
        Me.chkPanicReset.UseVisualStyleBackColor = False
        '
        'chkPanicSiren
        '
        Me.chkPanicSiren.BackColor = System.Drawing.SystemColors.Control
        Me.chkPanicSiren.Location = New System.Drawing.Point(10, 80)
        Me.chkPanicSiren.Name = "chkPanicSiren"
        Me.chkPanicSiren.Size = New System.Drawing.Size(120, 16)
        Me.chkPanicSiren.TabIndex = 3
        Me.chkPanicSiren.Text = "P61E8E: Siren"
        Me.chkPanicSiren.UseVisualStyleBackColor = False
        '
        'chkPanicSonalert
        '
        Me.chkPanicSonalert.BackColor = System.Drawing.SystemColors.Control
        Me.chkPanicSonalert.Location = New System.Drawing.Point(10, 60)
        Me.chkPanicSonalert.Name = "chkPanicSonalert"
        Me.chkPanicSonalert.Size = New System.Drawing.Size(120, 16)
        Me.chkPanicSonalert.TabIndex = 2
        Me.chkPanicSonalert.Text = "P61E7E: Sonalert"
        Me.chkPanicSonalert.UseVisualStyleBackColor = False
        '
        'chkPanicStrobe
        '
        Me.chkPanicStrobe.BackColor = System.Drawing.SystemColors.Control
        Me.chkPanicStrobe.Location = New System.Drawing.Point(10, 40)
        Me.chkPanicStrobe.Name = "chkPanicStrobe"
        Me.chkPanicStrobe.Size = New System.Drawing.Size(120, 16)
        Me.chkPanicStrobe.TabIndex = 1
        Me.chkPanicStrobe.Text = "P61E6E: Strobe"
        Me.chkPanicStrobe.UseVisualStyleBackColor = False
        '
        'grpTamper
        '
        Me.grpTamper.Controls.Add(Me.chkTamperReset)
        Me.grpTamper.Controls.Add(Me.chkTamperSiren)
        Me.grpTamper.Controls.Add(Me.chkTamperSonalert)
        Me.grpTamper.Controls.Add(Me.chkTamperStrobe)
        Me.grpTamper.Location = New System.Drawing.Point(263, 16)
        Me.grpTamper.Name = "grpTamper"
        Me.grpTamper.Size = New System.Drawing.Size(140, 110)
        Me.grpTamper.TabIndex = 10
        Me.grpTamper.TabStop = False
        Me.grpTamper.Text = "P61E: Tamper Outputs"
        '
        'chkTamperReset
        '
        Me.chkTamperReset.BackColor = System.Drawing.SystemColors.Control
        Me.chkTamperReset.Location = New System.Drawing.Point(10, 20)
        Me.chkTamperReset.Name = "chkTamperReset"
        Me.chkTamperReset.Size = New System.Drawing.Size(120, 16)
        Me.chkTamperReset.TabIndex = 0
        Me.chkTamperReset.Text = "P61E1E: Reset"
        Me.chkTamperReset.UseVisualStyleBackColor = False
        '
        'chkTamperSiren
        '
        Me.chkTamperSiren.BackColor = System.Drawing.SystemColors.Control
        Me.chkTamperSiren.Location = New System.Drawing.Point(10, 80)
        Me.chkTamperSiren.Name = "chkTamperSiren"
        Me.chkTamperSiren.Size = New System.Drawing.Size(120, 16)
        Me.chkTamperSiren.TabIndex = 3
        Me.chkTamperSiren.Text = "P61E4E: Siren"
        Me.chkTamperSiren.UseVisualStyleBackColor = False
        '
        'chkTamperSonalert
        '
        Me.chkTamperSonalert.BackColor = System.Drawing.SystemColors.Control
        Me.chkTamperSonalert.Location = New System.Drawing.Point(10, 60)
        Me.chkTamperSonalert.Name = "chkTamperSonalert"
        Me.chkTamperSonalert.Size = New System.Drawing.Size(120, 16)
        Me.chkTamperSonalert.TabIndex = 2
        Me.chkTamperSonalert.Text = "P61E3E: Sonalert"
        Me.chkTamperSonalert.UseVisualStyleBackColor = False
        '
        'chkTamperStrobe
        '
        Me.chkTamperStrobe.BackColor = System.Drawing.SystemColors.Control
        Me.chkTamperStrobe.Location = New System.Drawing.Point(10, 40)
        Me.chkTamperStrobe.Name = "chkTamperStrobe"
        Me.chkTamperStrobe.Size = New System.Drawing.Size(120, 16)
        Me.chkTamperStrobe.TabIndex = 1
        Me.chkTamperStrobe.Text = "P61E2E: Strobe"
        Me.chkTamperStrobe.UseVisualStyleBackColor = False
        '
        'grpP64E
        '
        Me.grpP64E.Controls.Add(Me.chkAlarmShortcutMedical)
        Me.grpP64E.Controls.Add(Me.chkAlarmShortcutFire)
        Me.grpP64E.Controls.Add(Me.chkAlarmDoubleKeyPanic)
        Me.grpP64E.Controls.Add(Me.chkAlarm50Hz)
        Me.grpP64E.Controls.Add(Me.chkAlarmArmDisarmChirp)
        Me.grpP64E.Controls.Add(Me.chkAlarmChime)
        Me.grpP64E.Controls.Add(Me.chkAlarmDay2Second)
        Me.grpP64E.Controls.Add(Me.chkAlarmMonitor2Second)
        Me.grpP64E.Location = New System.Drawing.Point(518, 256)
        Me.grpP64E.Name = "grpP64E"
        Me.grpP64E.Size = New System.Drawing.Size(230, 190)
        Me.grpP64E.TabIndex = 15
        Me.grpP64E.TabStop = False
        Me.grpP64E.Text = "P64E:"
        '
        'chkAlarmShortcutMedical
        '
        Me.chkAlarmShortcutMedical.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmShortcutMedical.Location = New System.Drawing.Point(10, 160)
        Me.chkAlarmShortcutMedical.Name = "chkAlarmShortcutMedical"
        Me.chkAlarmShortcutMedical.Size = New System.Drawing.Size(210, 16)
        Me.chkAlarmShortcutMedical.TabIndex = 7
        Me.chkAlarmShortcutMedical.Text = "P64E8E: Medical Alarm"
        Me.chkAlarmShortcutMedical.UseVisualStyleBackColor = False
        '
        'chkAlarmShortcutFire
        '
        Me.chkAlarmShortcutFire.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmShortcutFire.Location = New System.Drawing.Point(10, 140)
        Me.chkAlarmShortcutFire.Name = "chkAlarmShortcutFire"
        Me.chkAlarmShortcutFire.Size = New System.Drawing.Size(210, 16)
        Me.chkAlarmShortcutFire.TabIndex = 6
        Me.chkAlarmShortcutFire.Text = "P64E7E: Fire Alarm"
        Me.chkAlarmShortcutFire.UseVisualStyleBackColor = False
        '
        'chkAlarmDoubleKeyPanic
        '
        Me.chkAlarmDoubleKeyPanic.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmDoubleKeyPanic.Location = New System.Drawing.Point(10, 120)
        Me.chkAlarmDoubleKeyPanic.Name = "chkAlarmDoubleKeyPanic"
        Me.chkAlarmDoubleKeyPanic.Size = New System.Drawing.Size(210, 16)
        Me.chkAlarmDoubleKeyPanic.TabIndex = 5
        Me.chkAlarmDoubleKeyPanic.Text = "P64E6E: Double Key Panic"
        Me.chkAlarmDoubleKeyPanic.UseVisualStyleBackColor = False
        '
        'chkAlarm50Hz
        '
        Me.chkAlarm50Hz.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarm50Hz.Location = New System.Drawing.Point(10, 100)
        Me.chkAlarm50Hz.Name = "chkAlarm50Hz"
        Me.chkAlarm50Hz.Size = New System.Drawing.Size(210, 16)
        Me.chkAlarm50Hz.TabIndex = 4
        Me.chkAlarm50Hz.Text = "P64E5E: 50 Hz Mains Frequency"
        Me.chkAlarm50Hz.UseVisualStyleBackColor = False
        '
        'chkAlarmArmDisarmChirp
        '
        Me.chkAlarmArmDisarmChirp.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmArmDisarmChirp.Location = New System.Drawing.Point(10, 80)
        Me.chkAlarmArmDisarmChirp.Name = "chkAlarmArmDisarmChirp"
        Me.chkAlarmArmDisarmChirp.Size = New System.Drawing.Size(210, 16)
        Me.chkAlarmArmDisarmChirp.TabIndex = 3
        Me.chkAlarmArmDisarmChirp.Text = "P64E4E: Arm/Disarm Chirps"
        Me.chkAlarmArmDisarmChirp.UseVisualStyleBackColor = False
        '
        'chkAlarmChime
        '
        Me.chkAlarmChime.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmChime.Location = New System.Drawing.Point(10, 60)
        Me.chkAlarmChime.Name = "chkAlarmChime"
        Me.chkAlarmChime.Size = New System.Drawing.Size(210, 16)
        Me.chkAlarmChime.TabIndex = 2
        Me.chkAlarmChime.Text = "P64E3E: Chime"
        Me.chkAlarmChime.UseVisualStyleBackColor = False
        '
        'chkAlarmDay2Second
        '
        Me.chkAlarmDay2Second.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmDay2Second.Location = New System.Drawing.Point(10, 40)
        Me.chkAlarmDay2Second.Name = "chkAlarmDay2Second"
        Me.chkAlarmDay2Second.Size = New System.Drawing.Size(210, 16)
        Me.chkAlarmDay2Second.TabIndex = 1
        Me.chkAlarmDay2Second.Text = "P64E2E: 2 Second Day Alarm"
        Me.chkAlarmDay2Second.UseVisualStyleBackColor = False
        '
        'chkAlarmMonitor2Second
        '
        Me.chkAlarmMonitor2Second.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmMonitor2Second.Location = New System.Drawing.Point(10, 20)
        Me.chkAlarmMonitor2Second.Name = "chkAlarmMonitor2Second"
        Me.chkAlarmMonitor2Second.Size = New System.Drawing.Size(210, 16)
        Me.chkAlarmMonitor2Second.TabIndex = 0
        Me.chkAlarmMonitor2Second.Text = "P64E1E: 2 Second Home Alarm"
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
        Me.GroupBox1.Location = New System.Drawing.Point(16, 256)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(230, 190)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "P60E:"
        '
        'chkAlarmSetExitWait
        '
        Me.chkAlarmSetExitWait.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmSetExitWait.Enabled = False
        Me.chkAlarmSetExitWait.Location = New System.Drawing.Point(10, 161)
        Me.chkAlarmSetExitWait.Name = "chkAlarmSetExitWait"
        Me.chkAlarmSetExitWait.Size = New System.Drawing.Size(212, 16)
        Me.chkAlarmSetExitWait.TabIndex = 7
        Me.chkAlarmSetExitWait.Text = "P60E8E:"
        Me.chkAlarmSetExitWait.UseVisualStyleBackColor = False
        '
        'chkAlarmDisableDisplay
        '
        Me.chkAlarmDisableDisplay.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmDisableDisplay.Location = New System.Drawing.Point(10, 141)
        Me.chkAlarmDisableDisplay.Name = "chkAlarmDisableDisplay"
        Me.chkAlarmDisableDisplay.Size = New System.Drawing.Size(212, 16)
        Me.chkAlarmDisableDisplay.TabIndex = 6
        Me.chkAlarmDisableDisplay.Text = "P60E7E: Disable the Display"
        Me.chkAlarmDisableDisplay.UseVisualStyleBackColor = False
        '
        'chkAlarmAutoExclude
        '
        Me.chkAlarmAutoExclude.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmAutoExclude.Location = New System.Drawing.Point(10, 121)
        Me.chkAlarmAutoExclude.Name = "chkAlarmAutoExclude"
        Me.chkAlarmAutoExclude.Size = New System.Drawing.Size(212, 16)
        Me.chkAlarmAutoExclude.TabIndex = 5
        Me.chkAlarmAutoExclude.Text = "P60E6E: Auto Exclude Zones"
        Me.chkAlarmAutoExclude.UseVisualStyleBackColor = False
        '
        'chkAlarmDuressReset
        '
        Me.chkAlarmDuressReset.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmDuressReset.Enabled = False
        Me.chkAlarmDuressReset.Location = New System.Drawing.Point(10, 101)
        Me.chkAlarmDuressReset.Name = "chkAlarmDuressReset"
        Me.chkAlarmDuressReset.Size = New System.Drawing.Size(212, 16)
        Me.chkAlarmDuressReset.TabIndex = 4
        Me.chkAlarmDuressReset.Text = "P60E5E:"
        Me.chkAlarmDuressReset.UseVisualStyleBackColor = False
        '
        'chkAlarmTamperLockout
        '
        Me.chkAlarmTamperLockout.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmTamperLockout.Location = New System.Drawing.Point(10, 81)
        Me.chkAlarmTamperLockout.Name = "chkAlarmTamperLockout"
        Me.chkAlarmTamperLockout.Size = New System.Drawing.Size(212, 16)
        Me.chkAlarmTamperLockout.TabIndex = 3
        Me.chkAlarmTamperLockout.Text = "P60E4E: Tamper Siren Lockout"
        Me.chkAlarmTamperLockout.UseVisualStyleBackColor = False
        '
        'chkAlarmKeyswitchArmDisarm
        '
        Me.chkAlarmKeyswitchArmDisarm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmKeyswitchArmDisarm.Location = New System.Drawing.Point(10, 61)
        Me.chkAlarmKeyswitchArmDisarm.Name = "chkAlarmKeyswitchArmDisarm"
        Me.chkAlarmKeyswitchArmDisarm.Size = New System.Drawing.Size(212, 16)
        Me.chkAlarmKeyswitchArmDisarm.TabIndex = 2
        Me.chkAlarmKeyswitchArmDisarm.Text = "P60E3E: Keyswitch Arm/Disarm"
        Me.chkAlarmKeyswitchArmDisarm.UseVisualStyleBackColor = False
        '
        'chkAlarmKeyswitchMonitorDisarm
        '
        Me.chkAlarmKeyswitchMonitorDisarm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmKeyswitchMonitorDisarm.Enabled = False
        Me.chkAlarmKeyswitchMonitorDisarm.Location = New System.Drawing.Point(10, 41)
        Me.chkAlarmKeyswitchMonitorDisarm.Name = "chkAlarmKeyswitchMonitorDisarm"
        Me.chkAlarmKeyswitchMonitorDisarm.Size = New System.Drawing.Size(212, 16)
        Me.chkAlarmKeyswitchMonitorDisarm.TabIndex = 1
        Me.chkAlarmKeyswitchMonitorDisarm.Text = "P60E2E:"
        Me.chkAlarmKeyswitchMonitorDisarm.UseVisualStyleBackColor = False
        '
        'chkAlarmEntryBeeps
        '
        Me.chkAlarmEntryBeeps.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmEntryBeeps.Location = New System.Drawing.Point(10, 21)
        Me.chkAlarmEntryBeeps.Name = "chkAlarmEntryBeeps"
        Me.chkAlarmEntryBeeps.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkAlarmEntryBeeps.Size = New System.Drawing.Size(212, 16)
        Me.chkAlarmEntryBeeps.TabIndex = 0
        Me.chkAlarmEntryBeeps.Text = "P60E1E: Entry Beeps"
        Me.chkAlarmEntryBeeps.UseVisualStyleBackColor = False
        '
        'btnFactoryDefaults
        '
        Me.btnFactoryDefaults.BackColor = System.Drawing.SystemColors.Control
        Me.btnFactoryDefaults.Image = Global.TalleLix.My.Resources.Resources.Default16
        Me.btnFactoryDefaults.Location = New System.Drawing.Point(27, 21)
        Me.btnFactoryDefaults.Name = "btnFactoryDefaults"
        Me.btnFactoryDefaults.Size = New System.Drawing.Size(120, 40)
        Me.btnFactoryDefaults.TabIndex = 0
        Me.btnFactoryDefaults.Text = "P97E: Factory Defaults"
        Me.btnFactoryDefaults.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnFactoryDefaults.UseVisualStyleBackColor = True
        '
        'grpP62E
        '
        Me.grpP62E.Controls.Add(Me.chkAlarmExitDelayFactor)
        Me.grpP62E.Controls.Add(Me.chkAlarmSirenAutoExclude)
        Me.grpP62E.Controls.Add(Me.chkAlarmShortcutArea2Arm)
        Me.grpP62E.Controls.Add(Me.chkAlarmShortcutArea1Arm)
        Me.grpP62E.Controls.Add(Me.chkAlarmSmokeOutputResetOnAux1)
        Me.grpP62E.Controls.Add(Me.chkAlarmShortcutMonitor)
        Me.grpP62E.Controls.Add(Me.chkAlarmShortcutZoneExclude)
        Me.grpP62E.Controls.Add(Me.chkAlarmShortcutViewMemory)
        Me.grpP62E.Location = New System.Drawing.Point(263, 256)
        Me.grpP62E.Name = "grpP62E"
        Me.grpP62E.Size = New System.Drawing.Size(240, 190)
        Me.grpP62E.TabIndex = 12
        Me.grpP62E.TabStop = False
        Me.grpP62E.Text = "P62E:"
        '
        'chkAlarmExitDelayFactor
        '
        Me.chkAlarmExitDelayFactor.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmExitDelayFactor.Location = New System.Drawing.Point(10, 159)
        Me.chkAlarmExitDelayFactor.Name = "chkAlarmExitDelayFactor"
        Me.chkAlarmExitDelayFactor.Size = New System.Drawing.Size(223, 16)
        Me.chkAlarmExitDelayFactor.TabIndex = 7
        Me.chkAlarmExitDelayFactor.Text = "P62E8E: Exit Factor x10"
        Me.chkAlarmExitDelayFactor.UseVisualStyleBackColor = False
        '
        'chkAlarmSirenAutoExclude
        '
        Me.chkAlarmSirenAutoExclude.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmSirenAutoExclude.Location = New System.Drawing.Point(10, 140)
        Me.chkAlarmSirenAutoExclude.Name = "chkAlarmSirenAutoExclude"
        Me.chkAlarmSirenAutoExclude.Size = New System.Drawing.Size(223, 16)
        Me.chkAlarmSirenAutoExclude.TabIndex = 6
        Me.chkAlarmSirenAutoExclude.Text = "P62E7E: Siren on Auto Exclude"
        Me.chkAlarmSirenAutoExclude.UseVisualStyleBackColor = False
        '
        'chkAlarmShortcutArea2Arm
        '
        Me.chkAlarmShortcutArea2Arm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmShortcutArea2Arm.Location = New System.Drawing.Point(10, 120)
        Me.chkAlarmShortcutArea2Arm.Name = "chkAlarmShortcutArea2Arm"
        Me.chkAlarmShortcutArea2Arm.Size = New System.Drawing.Size(223, 16)
        Me.chkAlarmShortcutArea2Arm.TabIndex = 5
        Me.chkAlarmShortcutArea2Arm.Text = "P62E6E: Shortcut Area 2 Arm"
        Me.chkAlarmShortcutArea2Arm.UseVisualStyleBackColor = False
        '
        'chkAlarmShortcutArea1Arm
        '
        Me.chkAlarmShortcutArea1Arm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmShortcutArea1Arm.Location = New System.Drawing.Point(10, 100)
        Me.chkAlarmShortcutArea1Arm.Name = "chkAlarmShortcutArea1Arm"
        Me.chkAlarmShortcutArea1Arm.Size = New System.Drawing.Size(223, 16)
        Me.chkAlarmShortcutArea1Arm.TabIndex = 4
        Me.chkAlarmShortcutArea1Arm.Text = "P62E5E: Shortcut Area 1 Arm"
        Me.chkAlarmShortcutArea1Arm.UseVisualStyleBackColor = False
        '
        'chkAlarmSmokeOutputResetOnAux1
        '
        Me.chkAlarmSmokeOutputResetOnAux1.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmSmokeOutputResetOnAux1.Location = New System.Drawing.Point(10, 80)
        Me.chkAlarmSmokeOutputResetOnAux1.Name = "chkAlarmSmokeOutputResetOnAux1"
        Me.chkAlarmSmokeOutputResetOnAux1.Size = New System.Drawing.Size(223, 16)
        Me.chkAlarmSmokeOutputResetOnAux1.TabIndex = 3
        Me.chkAlarmSmokeOutputResetOnAux1.Text = "P62E4E: Smoke Output Reset on Aux 1"
        Me.chkAlarmSmokeOutputResetOnAux1.UseVisualStyleBackColor = False
        '
        'chkAlarmShortcutMonitor
        '
        Me.chkAlarmShortcutMonitor.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmShortcutMonitor.Location = New System.Drawing.Point(10, 60)
        Me.chkAlarmShortcutMonitor.Name = "chkAlarmShortcutMonitor"
        Me.chkAlarmShortcutMonitor.Size = New System.Drawing.Size(223, 16)
        Me.chkAlarmShortcutMonitor.TabIndex = 2
        Me.chkAlarmShortcutMonitor.Text = "P62E3E: Shortcut Home Mode"
        Me.chkAlarmShortcutMonitor.UseVisualStyleBackColor = False
        '
        'chkAlarmShortcutZoneExclude
        '
        Me.chkAlarmShortcutZoneExclude.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmShortcutZoneExclude.Location = New System.Drawing.Point(10, 40)
        Me.chkAlarmShortcutZoneExclude.Name = "chkAlarmShortcutZoneExclude"
        Me.chkAlarmShortcutZoneExclude.Size = New System.Drawing.Size(223, 16)
        Me.chkAlarmShortcutZoneExclude.TabIndex = 1
        Me.chkAlarmShortcutZoneExclude.Text = "P62E2E: Shortcut Zone Exclude"
        Me.chkAlarmShortcutZoneExclude.UseVisualStyleBackColor = False
        '
        'chkAlarmShortcutViewMemory
        '
        Me.chkAlarmShortcutViewMemory.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmShortcutViewMemory.Location = New System.Drawing.Point(10, 20)
        Me.chkAlarmShortcutViewMemory.Name = "chkAlarmShortcutViewMemory"
        Me.chkAlarmShortcutViewMemory.Size = New System.Drawing.Size(223, 16)
        Me.chkAlarmShortcutViewMemory.TabIndex = 0
        Me.chkAlarmShortcutViewMemory.Text = "P62E1E: Shortcut View Memory"
        Me.chkAlarmShortcutViewMemory.UseVisualStyleBackColor = False
        '
        'txtAlarmResetTime
        '
        Me.txtAlarmResetTime.Location = New System.Drawing.Point(168, 150)
        Me.txtAlarmResetTime.MaxLength = 2
        Me.txtAlarmResetTime.Name = "txtAlarmResetTime"
        Me.txtAlarmResetTime.Size = New System.Drawing.Size(33, 20)
        Me.txtAlarmResetTime.TabIndex = 8
        '
        'txtAlarmExitDelay
        '
        Me.txtAlarmExitDelay.Location = New System.Drawing.Point(168, 126)
        Me.txtAlarmExitDelay.MaxLength = 2
        Me.txtAlarmExitDelay.Name = "txtAlarmExitDelay"
        Me.txtAlarmExitDelay.Size = New System.Drawing.Size(33, 20)
        Me.txtAlarmExitDelay.TabIndex = 6
        '
        'txtAlarmEntryDelayTime
        '
        Me.txtAlarmEntryDelayTime.Location = New System.Drawing.Point(168, 78)
        Me.txtAlarmEntryDelayTime.MaxLength = 2
        Me.txtAlarmEntryDelayTime.Name = "txtAlarmEntryDelayTime"
        Me.txtAlarmEntryDelayTime.Size = New System.Drawing.Size(33, 20)
        Me.txtAlarmEntryDelayTime.TabIndex = 2
        '
        'lblAlarmResetTime
        '
        Me.lblAlarmResetTime.BackColor = System.Drawing.SystemColors.Control
        Me.lblAlarmResetTime.Location = New System.Drawing.Point(28, 150)
        Me.lblAlarmResetTime.Name = "lblAlarmResetTime"
        Me.lblAlarmResetTime.Size = New System.Drawing.Size(135, 20)
        Me.lblAlarmResetTime.TabIndex = 7
        Me.lblAlarmResetTime.Text = "P29E: Alarm Reset Time"
        Me.lblAlarmResetTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAlarmExitDelay
        '
        Me.lblAlarmExitDelay.BackColor = System.Drawing.SystemColors.Control
        Me.lblAlarmExitDelay.Location = New System.Drawing.Point(28, 126)
        Me.lblAlarmExitDelay.Name = "lblAlarmExitDelay"
        Me.lblAlarmExitDelay.Size = New System.Drawing.Size(135, 20)
        Me.lblAlarmExitDelay.TabIndex = 5
        Me.lblAlarmExitDelay.Text = "P28E: Exit Delay Time"
        Me.lblAlarmExitDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAlarmEntryDelayTime
        '
        Me.lblAlarmEntryDelayTime.BackColor = System.Drawing.SystemColors.Control
        Me.lblAlarmEntryDelayTime.Location = New System.Drawing.Point(28, 78)
        Me.lblAlarmEntryDelayTime.Name = "lblAlarmEntryDelayTime"
        Me.lblAlarmEntryDelayTime.Size = New System.Drawing.Size(135, 20)
        Me.lblAlarmEntryDelayTime.TabIndex = 1
        Me.lblAlarmEntryDelayTime.Text = "P26E: Entry Delay Time"
        Me.lblAlarmEntryDelayTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(414, 96)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(96, 70)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 201
        Me.PictureBox1.TabStop = False
        '
        'pageEco8Main
        '
        Me.AutoScroll = True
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
        Me.Controls.Add(Me.txtAlarmExitDelay)
        Me.Controls.Add(Me.txtAlarmEntryDelayTime)
        Me.Controls.Add(Me.lblAlarmResetTime)
        Me.Controls.Add(Me.lblAlarmExitDelay)
        Me.Controls.Add(Me.lblAlarmEntryDelayTime)
        Me.Name = "pageEco8Main"
        Me.Size = New System.Drawing.Size(800, 600)
        Me.grpDay.ResumeLayout(False)
        Me.grpMonitor.ResumeLayout(False)
        Me.grpPanic.ResumeLayout(False)
        Me.grpTamper.ResumeLayout(False)
        Me.grpP64E.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.grpP62E.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grpDay As System.Windows.Forms.GroupBox
    Friend WithEvents chkDayReset As System.Windows.Forms.CheckBox
    Friend WithEvents chkDaySiren As System.Windows.Forms.CheckBox
    Friend WithEvents chkDaySonalert As System.Windows.Forms.CheckBox
    Friend WithEvents chkDayStrobe As System.Windows.Forms.CheckBox
    Friend WithEvents grpMonitor As System.Windows.Forms.GroupBox
    Friend WithEvents chkMonitorReset As System.Windows.Forms.CheckBox
    Friend WithEvents chkMonitorSiren As System.Windows.Forms.CheckBox
    Friend WithEvents chkMonitorSonalert As System.Windows.Forms.CheckBox
    Friend WithEvents chkMonitorStrobe As System.Windows.Forms.CheckBox
    Friend WithEvents grpPanic As System.Windows.Forms.GroupBox
    Friend WithEvents chkPanicReset As System.Windows.Forms.CheckBox
    Friend WithEvents chkPanicSiren As System.Windows.Forms.CheckBox
    Friend WithEvents chkPanicSonalert As System.Windows.Forms.CheckBox
    Friend WithEvents chkPanicStrobe As System.Windows.Forms.CheckBox
    Friend WithEvents grpTamper As System.Windows.Forms.GroupBox
    Friend WithEvents chkTamperReset As System.Windows.Forms.CheckBox
    Friend WithEvents chkTamperSiren As System.Windows.Forms.CheckBox
    Friend WithEvents chkTamperSonalert As System.Windows.Forms.CheckBox
    Friend WithEvents chkTamperStrobe As System.Windows.Forms.CheckBox
    Friend WithEvents grpP64E As System.Windows.Forms.GroupBox
    Friend WithEvents chkAlarmShortcutMedical As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmShortcutFire As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmDoubleKeyPanic As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarm50Hz As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmArmDisarmChirp As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmDay2Second As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmMonitor2Second As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkAlarmSetExitWait As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmDisableDisplay As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmAutoExclude As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmDuressReset As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmTamperLockout As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmKeyswitchArmDisarm As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmKeyswitchMonitorDisarm As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmEntryBeeps As System.Windows.Forms.CheckBox
    Friend WithEvents grpP62E As System.Windows.Forms.GroupBox
    Friend WithEvents chkAlarmExitDelayFactor As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmSirenAutoExclude As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmShortcutArea2Arm As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmShortcutArea1Arm As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmShortcutMonitor As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmShortcutZoneExclude As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmShortcutViewMemory As System.Windows.Forms.CheckBox
    Friend WithEvents txtAlarmResetTime As System.Windows.Forms.TextBox
    Friend WithEvents lblAlarmResetTime As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnFactoryDefaults As System.Windows.Forms.Button
    Friend WithEvents chkAlarmSmokeOutputResetOnAux1 As System.Windows.Forms.CheckBox
    Friend WithEvents lblAlarmEntryDelayTime As System.Windows.Forms.Label
    Friend WithEvents txtAlarmEntryDelayTime As System.Windows.Forms.TextBox
    Friend WithEvents txtAlarmExitDelay As System.Windows.Forms.TextBox
    Friend WithEvents lblAlarmExitDelay As System.Windows.Forms.Label
    Friend WithEvents chkAlarmChime As System.Windows.Forms.CheckBox

End Class
