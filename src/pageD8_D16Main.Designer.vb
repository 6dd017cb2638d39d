<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pageD8_D16Main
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pageD8_D16Main))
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
        Me.chkAlarmPreMonitor = New System.Windows.Forms.CheckBox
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
        Me.grpP62E = New System.Windows.Forms.GroupBox
        Me.chkAlarmExitDelayFactor = New System.Windows.Forms.CheckBox
        Me.chkAlarmSirenAutoExclude = New System.Windows.Forms.CheckBox
        Me.chkAlarmShortcutArea2Arm = New System.Windows.Forms.CheckBox
        Me.chkAlarmShortcutArea1Arm = New System.Windows.Forms.CheckBox
        Me.chkAlarmShortcutKeypadPanic = New System.Windows.Forms.CheckBox
        Me.chkAlarmShortcutMonitor = New System.Windows.Forms.CheckBox
        Me.chkAlarmShortcutZoneExclude = New System.Windows.Forms.CheckBox
        Me.chkAlarmShortcutViewMemory = New System.Windows.Forms.CheckBox
        Me.txtAlarmResetTime = New System.Windows.Forms.TextBox
        Me.txtAlarmAreaExitDelay = New System.Windows.Forms.TextBox
        Me.txtAlarmEntryDelayTime2 = New System.Windows.Forms.TextBox
        Me.txtAlarmEntryDelayTime1 = New System.Windows.Forms.TextBox
        Me.lblAlarmResetTime = New System.Windows.Forms.Label
        Me.lblAlarmAreaExitDelay = New System.Windows.Forms.Label
        Me.lblAlarmEntryDelayTime2 = New System.Windows.Forms.Label
        Me.lblAlarmEntryDelayTime1 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.btnFactoryDefaults = New System.Windows.Forms.Button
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
        resources.ApplyResources(Me.grpDay, "grpDay")
        Me.grpDay.Name = "grpDay"
        Me.grpDay.TabStop = False
        '
        'chkDayReset
        '
        Me.chkDayReset.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDayReset, "chkDayReset")
        Me.chkDayReset.Name = "chkDayReset"
        Me.chkDayReset.UseVisualStyleBackColor = False
        '
        'chkDaySiren
        '
        Me.chkDaySiren.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDaySiren, "chkDaySiren")
        Me.chkDaySiren.Name = "chkDaySiren"
        Me.chkDaySiren.UseVisualStyleBackColor = False
        '
        'chkDaySonalert
        '
        Me.chkDaySonalert.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDaySonalert, "chkDaySonalert")
        Me.chkDaySonalert.Name = "chkDaySonalert"
        Me.chkDaySonalert.UseVisualStyleBackColor = False
        '
        'chkDayStrobe
        '
        Me.chkDayStrobe.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDayStrobe, "chkDayStrobe")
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
        Me.chkMonitorReset.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkMonitorReset, "chkMonitorReset")
        Me.chkMonitorReset.Name = "chkMonitorReset"
        Me.chkMonitorReset.UseVisualStyleBackColor = False
        '
        'chkMonitorSiren
        '
        Me.chkMonitorSiren.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkMonitorSiren, "chkMonitorSiren")
        Me.chkMonitorSiren.Name = "chkMonitorSiren"
        Me.chkMonitorSiren.UseVisualStyleBackColor = False
        '
        'chkMonitorSonalert
        '
        Me.chkMonitorSonalert.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkMonitorSonalert, "chkMonitorSonalert")
        Me.chkMonitorSonalert.Name = "chkMonitorSonalert"
        Me.chkMonitorSonalert.UseVisualStyleBackColor = False
        '
        'chkMonitorStrobe
        '
        Me.chkMonitorStrobe.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkMonitorStrobe, "chkMonitorStrobe")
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
        Me.chkPanicReset.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkPanicReset, "chkPanicReset")
        Me.chkPanicReset.Name = "chkPanicReset"
        Me.chkPanicReset.UseVisualStyleBackColor = False
        '
        'chkPanicSiren
        '
        Me.chkPanicSiren.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkPanicSiren, "chkPanicSiren")
        Me.chkPanicSiren.Name = "chkPanicSiren"
        Me.chkPanicSiren.UseVisualStyleBackColor = False
        '
        'chkPanicSonalert
        '
        Me.chkPanicSonalert.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkPanicSonalert, "chkPanicSonalert")
        Me.chkPanicSonalert.Name = "chkPanicSonalert"
        Me.chkPanicSonalert.UseVisualStyleBackColor = False
        '
        'chkPanicStrobe
        '
        Me.chkPanicStrobe.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkPanicStrobe, "chkPanicStrobe")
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
        Me.chkTamperReset.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkTamperReset, "chkTamperReset")
        Me.chkTamperReset.Name = "chkTamperReset"
        Me.chkTamperReset.UseVisualStyleBackColor = False
        '
        'chkTamperSiren
        '
        Me.chkTamperSiren.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkTamperSiren, "chkTamperSiren")
        Me.chkTamperSiren.Name = "chkTamperSiren"
        Me.chkTamperSiren.UseVisualStyleBackColor = False
        '
        'chkTamperSonalert
        '
        Me.chkTamperSonalert.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkTamperSonalert, "chkTamperSonalert")
        Me.chkTamperSonalert.Name = "chkTamperSonalert"
        Me.chkTamperSonalert.UseVisualStyleBackColor = False
        '
        'chkTamperStrobe
        '
        Me.chkTamperStrobe.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkTamperStrobe, "chkTamperStrobe")
        Me.chkTamperStrobe.Name = "chkTamperStrobe"
        Me.chkTamperStrobe.UseVisualStyleBackColor = False
        '
        'grpP64E
        '
        Me.grpP64E.Controls.Add(Me.chkAlarmShortcutMedical)
        Me.grpP64E.Controls.Add(Me.chkAlarmShortcutFire)
        Me.grpP64E.Controls.Add(Me.chkAlarmDoubleKeyPanic)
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
        'chkAlarmDoubleKeyPanic
        '
        resources.ApplyResources(Me.chkAlarmDoubleKeyPanic, "chkAlarmDoubleKeyPanic")
        Me.chkAlarmDoubleKeyPanic.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmDoubleKeyPanic.Name = "chkAlarmDoubleKeyPanic"
        Me.chkAlarmDoubleKeyPanic.UseVisualStyleBackColor = False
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
        Me.btnFactoryDefaults.Image = My.Resources.Default16
        resources.ApplyResources(Me.btnFactoryDefaults, "btnFactoryDefaults")
        Me.btnFactoryDefaults.Name = "btnFactoryDefaults"
        Me.btnFactoryDefaults.UseVisualStyleBackColor = True
        '
        'pageD8_D16Main
        '
        resources.ApplyResources(Me, "$this")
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
        Me.Name = "pageD8_D16Main"
        Me.grpDay.ResumeLayout(False)
        Me.grpMonitor.ResumeLayout(False)
        Me.grpPanic.ResumeLayout(False)
        Me.grpTamper.ResumeLayout(False)
        Me.grpP64E.ResumeLayout(False)
        Me.grpP64E.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.grpP62E.ResumeLayout(False)
        Me.grpP62E.PerformLayout()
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
    Friend WithEvents chkAlarmPreMonitor As System.Windows.Forms.CheckBox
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
    Friend WithEvents chkAlarmShortcutKeypadPanic As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmShortcutMonitor As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmShortcutZoneExclude As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmShortcutViewMemory As System.Windows.Forms.CheckBox
    Friend WithEvents txtAlarmResetTime As System.Windows.Forms.TextBox
    Friend WithEvents txtAlarmAreaExitDelay As System.Windows.Forms.TextBox
    Friend WithEvents txtAlarmEntryDelayTime2 As System.Windows.Forms.TextBox
    Friend WithEvents txtAlarmEntryDelayTime1 As System.Windows.Forms.TextBox
    Friend WithEvents lblAlarmResetTime As System.Windows.Forms.Label
    Friend WithEvents lblAlarmAreaExitDelay As System.Windows.Forms.Label
    Friend WithEvents lblAlarmEntryDelayTime2 As System.Windows.Forms.Label
    Friend WithEvents lblAlarmEntryDelayTime1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnFactoryDefaults As System.Windows.Forms.Button
End Class
