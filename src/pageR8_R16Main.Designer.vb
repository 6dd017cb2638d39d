<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pageR8_R16Main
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pageR8_R16Main))
        Me.btnFactoryDefaultPanelOptions = New System.Windows.Forms.Button()
        Me.grpShortcuts = New System.Windows.Forms.GroupBox()
        Me.chkAlarmShortcutArm = New System.Windows.Forms.CheckBox()
        Me.chkAlarmShortcutZoneExclude = New System.Windows.Forms.CheckBox()
        Me.chkAlarmShortcutViewMemory = New System.Windows.Forms.CheckBox()
        Me.chkAlarmShortcutMonitor = New System.Windows.Forms.CheckBox()
        Me.cboAlarmDoorBellType = New System.Windows.Forms.ComboBox()
        Me.cboAlarmDoorBellVolume = New System.Windows.Forms.ComboBox()
        Me.txtAlarmSupervisoryTime = New System.Windows.Forms.TextBox()
        Me.txtAlarmResetTime = New System.Windows.Forms.TextBox()
        Me.txtAlarmExitDelayTime = New System.Windows.Forms.TextBox()
        Me.txtAlarmEntryDelayTime = New System.Windows.Forms.TextBox()
        Me.chkAlarmShortMedical = New System.Windows.Forms.CheckBox()
        Me.chkAlarmShortFire = New System.Windows.Forms.CheckBox()
        Me.chkAlarmDoubleKeyPanic = New System.Windows.Forms.CheckBox()
        Me.chkAlarmArmDisarmChirps = New System.Windows.Forms.CheckBox()
        Me.chkAlarm2SecondDayAlarm = New System.Windows.Forms.CheckBox()
        Me.chkAlarm2SecondMonitorAlarm = New System.Windows.Forms.CheckBox()
        Me.chkAlarmRadioKeyArmSirenWarning = New System.Windows.Forms.CheckBox()
        Me.chkAlarmSirenOnAutoExclude = New System.Windows.Forms.CheckBox()
        Me.chkAlarmDisableInternalSiren = New System.Windows.Forms.CheckBox()
        Me.chkAlarmDisableBacklighting = New System.Windows.Forms.CheckBox()
        Me.chkAlarmAutoExclude = New System.Windows.Forms.CheckBox()
        Me.chkAlarmTamperLockout = New System.Windows.Forms.CheckBox()
        Me.chkAlarmEntryBeeps = New System.Windows.Forms.CheckBox()
        Me.lblAlarmDoorBellType = New System.Windows.Forms.Label()
        Me.lblAlarmDoorBellVolume = New System.Windows.Forms.Label()
        Me.lblAlarmSupervisoryTime = New System.Windows.Forms.Label()
        Me.lblAlarmResetTime = New System.Windows.Forms.Label()
        Me.lblAlarmExitDelayTime = New System.Windows.Forms.Label()
        Me.lblAlarmEntryDelayTime = New System.Windows.Forms.Label()
        Me.chkAlarmRadioJamming = New System.Windows.Forms.CheckBox()
        Me.chkAlarmRadioSubstitution = New System.Windows.Forms.CheckBox()
        Me.picR8 = New System.Windows.Forms.PictureBox()
        Me.grpShortcuts.SuspendLayout()
        CType(Me.picR8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnFactoryDefaultPanelOptions
        '
        Me.btnFactoryDefaultPanelOptions.Image = My.Resources.Resources.Default16
        resources.ApplyResources(Me.btnFactoryDefaultPanelOptions, "btnFactoryDefaultPanelOptions")
        Me.btnFactoryDefaultPanelOptions.Name = "btnFactoryDefaultPanelOptions"
        Me.btnFactoryDefaultPanelOptions.UseVisualStyleBackColor = True
        '
        'grpShortcuts
        '
        Me.grpShortcuts.Controls.Add(Me.chkAlarmShortcutArm)
        Me.grpShortcuts.Controls.Add(Me.chkAlarmShortcutZoneExclude)
        Me.grpShortcuts.Controls.Add(Me.chkAlarmShortcutViewMemory)
        Me.grpShortcuts.Controls.Add(Me.chkAlarmShortcutMonitor)
        resources.ApplyResources(Me.grpShortcuts, "grpShortcuts")
        Me.grpShortcuts.Name = "grpShortcuts"
        Me.grpShortcuts.TabStop = False
        '
        'chkAlarmShortcutArm
        '
        resources.ApplyResources(Me.chkAlarmShortcutArm, "chkAlarmShortcutArm")
        Me.chkAlarmShortcutArm.Name = "chkAlarmShortcutArm"
        Me.chkAlarmShortcutArm.UseVisualStyleBackColor = False
        '
        'chkAlarmShortcutZoneExclude
        '
        resources.ApplyResources(Me.chkAlarmShortcutZoneExclude, "chkAlarmShortcutZoneExclude")
        Me.chkAlarmShortcutZoneExclude.Name = "chkAlarmShortcutZoneExclude"
        Me.chkAlarmShortcutZoneExclude.UseVisualStyleBackColor = False
        '
        'chkAlarmShortcutViewMemory
        '
        resources.ApplyResources(Me.chkAlarmShortcutViewMemory, "chkAlarmShortcutViewMemory")
        Me.chkAlarmShortcutViewMemory.Name = "chkAlarmShortcutViewMemory"
        Me.chkAlarmShortcutViewMemory.UseVisualStyleBackColor = False
        '
        'chkAlarmShortcutMonitor
        '
        resources.ApplyResources(Me.chkAlarmShortcutMonitor, "chkAlarmShortcutMonitor")
        Me.chkAlarmShortcutMonitor.Name = "chkAlarmShortcutMonitor"
        Me.chkAlarmShortcutMonitor.UseVisualStyleBackColor = False
        '
        'cboAlarmDoorBellType
        '
        Me.cboAlarmDoorBellType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboAlarmDoorBellType, "cboAlarmDoorBellType")
        Me.cboAlarmDoorBellType.Name = "cboAlarmDoorBellType"
        '
        'cboAlarmDoorBellVolume
        '
        Me.cboAlarmDoorBellVolume.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboAlarmDoorBellVolume, "cboAlarmDoorBellVolume")
        Me.cboAlarmDoorBellVolume.Name = "cboAlarmDoorBellVolume"
        '
        'txtAlarmSupervisoryTime
        '
        resources.ApplyResources(Me.txtAlarmSupervisoryTime, "txtAlarmSupervisoryTime")
        Me.txtAlarmSupervisoryTime.Name = "txtAlarmSupervisoryTime"
        '
        'txtAlarmResetTime
        '
        resources.ApplyResources(Me.txtAlarmResetTime, "txtAlarmResetTime")
        Me.txtAlarmResetTime.Name = "txtAlarmResetTime"
        '
        'txtAlarmExitDelayTime
        '
        resources.ApplyResources(Me.txtAlarmExitDelayTime, "txtAlarmExitDelayTime")
        Me.txtAlarmExitDelayTime.Name = "txtAlarmExitDelayTime"
        '
        'txtAlarmEntryDelayTime
        '
        resources.ApplyResources(Me.txtAlarmEntryDelayTime, "txtAlarmEntryDelayTime")
        Me.txtAlarmEntryDelayTime.Name = "txtAlarmEntryDelayTime"
        '
        'chkAlarmShortMedical
        '
        resources.ApplyResources(Me.chkAlarmShortMedical, "chkAlarmShortMedical")
        Me.chkAlarmShortMedical.Name = "chkAlarmShortMedical"
        Me.chkAlarmShortMedical.UseVisualStyleBackColor = False
        '
        'chkAlarmShortFire
        '
        resources.ApplyResources(Me.chkAlarmShortFire, "chkAlarmShortFire")
        Me.chkAlarmShortFire.Name = "chkAlarmShortFire"
        Me.chkAlarmShortFire.UseVisualStyleBackColor = False
        '
        'chkAlarmDoubleKeyPanic
        '
        resources.ApplyResources(Me.chkAlarmDoubleKeyPanic, "chkAlarmDoubleKeyPanic")
        Me.chkAlarmDoubleKeyPanic.Name = "chkAlarmDoubleKeyPanic"
        Me.chkAlarmDoubleKeyPanic.UseVisualStyleBackColor = False
        '
        'chkAlarmArmDisarmChirps
        '
        resources.ApplyResources(Me.chkAlarmArmDisarmChirps, "chkAlarmArmDisarmChirps")
        Me.chkAlarmArmDisarmChirps.Name = "chkAlarmArmDisarmChirps"
        Me.chkAlarmArmDisarmChirps.UseVisualStyleBackColor = False
        '
        'chkAlarm2SecondDayAlarm
        '
        resources.ApplyResources(Me.chkAlarm2SecondDayAlarm, "chkAlarm2SecondDayAlarm")
        Me.chkAlarm2SecondDayAlarm.Name = "chkAlarm2SecondDayAlarm"
        Me.chkAlarm2SecondDayAlarm.UseVisualStyleBackColor = False
        '
        'chkAlarm2SecondMonitorAlarm
        '
        resources.ApplyResources(Me.chkAlarm2SecondMonitorAlarm, "chkAlarm2SecondMonitorAlarm")
        Me.chkAlarm2SecondMonitorAlarm.Name = "chkAlarm2SecondMonitorAlarm"
        Me.chkAlarm2SecondMonitorAlarm.UseVisualStyleBackColor = False
        '
        'chkAlarmRadioKeyArmSirenWarning
        '
        Me.chkAlarmRadioKeyArmSirenWarning.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAlarmRadioKeyArmSirenWarning, "chkAlarmRadioKeyArmSirenWarning")
        Me.chkAlarmRadioKeyArmSirenWarning.Name = "chkAlarmRadioKeyArmSirenWarning"
        Me.chkAlarmRadioKeyArmSirenWarning.UseVisualStyleBackColor = False
        '
        'chkAlarmSirenOnAutoExclude
        '
        Me.chkAlarmSirenOnAutoExclude.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAlarmSirenOnAutoExclude, "chkAlarmSirenOnAutoExclude")
        Me.chkAlarmSirenOnAutoExclude.Name = "chkAlarmSirenOnAutoExclude"
        Me.chkAlarmSirenOnAutoExclude.UseVisualStyleBackColor = False
        '
        'chkAlarmDisableInternalSiren
        '
        Me.chkAlarmDisableInternalSiren.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAlarmDisableInternalSiren, "chkAlarmDisableInternalSiren")
        Me.chkAlarmDisableInternalSiren.Name = "chkAlarmDisableInternalSiren"
        Me.chkAlarmDisableInternalSiren.UseVisualStyleBackColor = False
        '
        'chkAlarmDisableBacklighting
        '
        Me.chkAlarmDisableBacklighting.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAlarmDisableBacklighting, "chkAlarmDisableBacklighting")
        Me.chkAlarmDisableBacklighting.Name = "chkAlarmDisableBacklighting"
        Me.chkAlarmDisableBacklighting.UseVisualStyleBackColor = False
        '
        'chkAlarmAutoExclude
        '
        Me.chkAlarmAutoExclude.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAlarmAutoExclude, "chkAlarmAutoExclude")
        Me.chkAlarmAutoExclude.Name = "chkAlarmAutoExclude"
        Me.chkAlarmAutoExclude.UseVisualStyleBackColor = False
        '
        'chkAlarmTamperLockout
        '
        Me.chkAlarmTamperLockout.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAlarmTamperLockout, "chkAlarmTamperLockout")
        Me.chkAlarmTamperLockout.Name = "chkAlarmTamperLockout"
        Me.chkAlarmTamperLockout.UseVisualStyleBackColor = False
        '
        'chkAlarmEntryBeeps
        '
        Me.chkAlarmEntryBeeps.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAlarmEntryBeeps, "chkAlarmEntryBeeps")
        Me.chkAlarmEntryBeeps.Name = "chkAlarmEntryBeeps"
        Me.chkAlarmEntryBeeps.UseVisualStyleBackColor = False
        '
        'lblAlarmDoorBellType
        '
        Me.lblAlarmDoorBellType.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblAlarmDoorBellType, "lblAlarmDoorBellType")
        Me.lblAlarmDoorBellType.Name = "lblAlarmDoorBellType"
        '
        'lblAlarmDoorBellVolume
        '
        Me.lblAlarmDoorBellVolume.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblAlarmDoorBellVolume, "lblAlarmDoorBellVolume")
        Me.lblAlarmDoorBellVolume.Name = "lblAlarmDoorBellVolume"
        '
        'lblAlarmSupervisoryTime
        '
        Me.lblAlarmSupervisoryTime.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblAlarmSupervisoryTime, "lblAlarmSupervisoryTime")
        Me.lblAlarmSupervisoryTime.Name = "lblAlarmSupervisoryTime"
        '
        'lblAlarmResetTime
        '
        Me.lblAlarmResetTime.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblAlarmResetTime, "lblAlarmResetTime")
        Me.lblAlarmResetTime.Name = "lblAlarmResetTime"
        '
        'lblAlarmExitDelayTime
        '
        Me.lblAlarmExitDelayTime.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblAlarmExitDelayTime, "lblAlarmExitDelayTime")
        Me.lblAlarmExitDelayTime.Name = "lblAlarmExitDelayTime"
        '
        'lblAlarmEntryDelayTime
        '
        Me.lblAlarmEntryDelayTime.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblAlarmEntryDelayTime, "lblAlarmEntryDelayTime")
        Me.lblAlarmEntryDelayTime.Name = "lblAlarmEntryDelayTime"
        '
        'chkAlarmRadioJamming
        '
        resources.ApplyResources(Me.chkAlarmRadioJamming, "chkAlarmRadioJamming")
        Me.chkAlarmRadioJamming.Name = "chkAlarmRadioJamming"
        Me.chkAlarmRadioJamming.UseVisualStyleBackColor = False
        '
        'chkAlarmRadioSubstitution
        '
        resources.ApplyResources(Me.chkAlarmRadioSubstitution, "chkAlarmRadioSubstitution")
        Me.chkAlarmRadioSubstitution.Name = "chkAlarmRadioSubstitution"
        Me.chkAlarmRadioSubstitution.UseVisualStyleBackColor = False
        '
        'picR8
        '
        resources.ApplyResources(Me.picR8, "picR8")
        Me.picR8.Name = "picR8"
        Me.picR8.TabStop = False
        '
        'pageR8_R16Main
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.picR8)
        Me.Controls.Add(Me.chkAlarmRadioSubstitution)
        Me.Controls.Add(Me.chkAlarmRadioJamming)
        Me.Controls.Add(Me.btnFactoryDefaultPanelOptions)
        Me.Controls.Add(Me.grpShortcuts)
        Me.Controls.Add(Me.cboAlarmDoorBellType)
        Me.Controls.Add(Me.cboAlarmDoorBellVolume)
        Me.Controls.Add(Me.txtAlarmSupervisoryTime)
        Me.Controls.Add(Me.txtAlarmResetTime)
        Me.Controls.Add(Me.txtAlarmExitDelayTime)
        Me.Controls.Add(Me.txtAlarmEntryDelayTime)
        Me.Controls.Add(Me.chkAlarmShortMedical)
        Me.Controls.Add(Me.chkAlarmShortFire)
        Me.Controls.Add(Me.chkAlarmDoubleKeyPanic)
        Me.Controls.Add(Me.chkAlarmArmDisarmChirps)
        Me.Controls.Add(Me.chkAlarm2SecondDayAlarm)
        Me.Controls.Add(Me.chkAlarm2SecondMonitorAlarm)
        Me.Controls.Add(Me.chkAlarmRadioKeyArmSirenWarning)
        Me.Controls.Add(Me.chkAlarmSirenOnAutoExclude)
        Me.Controls.Add(Me.chkAlarmDisableInternalSiren)
        Me.Controls.Add(Me.chkAlarmDisableBacklighting)
        Me.Controls.Add(Me.chkAlarmAutoExclude)
        Me.Controls.Add(Me.chkAlarmTamperLockout)
        Me.Controls.Add(Me.chkAlarmEntryBeeps)
        Me.Controls.Add(Me.lblAlarmDoorBellType)
        Me.Controls.Add(Me.lblAlarmDoorBellVolume)
        Me.Controls.Add(Me.lblAlarmSupervisoryTime)
        Me.Controls.Add(Me.lblAlarmResetTime)
        Me.Controls.Add(Me.lblAlarmExitDelayTime)
        Me.Controls.Add(Me.lblAlarmEntryDelayTime)
        Me.Name = "pageR8_R16Main"
        Me.grpShortcuts.ResumeLayout(False)
        CType(Me.picR8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grpShortcuts As GroupBox
    Friend WithEvents chkAlarmShortcutArm As CheckBox
    Friend WithEvents chkAlarmShortcutZoneExclude As CheckBox
    Friend WithEvents chkAlarmShortcutViewMemory As CheckBox
    Friend WithEvents chkAlarmShortcutMonitor As CheckBox
    Friend WithEvents cboAlarmDoorBellType As ComboBox
    Friend WithEvents cboAlarmDoorBellVolume As ComboBox
    Friend WithEvents txtAlarmSupervisoryTime As TextBox
    Friend WithEvents txtAlarmResetTime As TextBox
    Friend WithEvents txtAlarmExitDelayTime As TextBox
    Friend WithEvents txtAlarmEntryDelayTime As TextBox
    Friend WithEvents chkAlarmShortMedical As CheckBox
    Friend WithEvents chkAlarmShortFire As CheckBox
    Friend WithEvents chkAlarmDoubleKeyPanic As CheckBox
    Friend WithEvents chkAlarmArmDisarmChirps As CheckBox
    Friend WithEvents chkAlarm2SecondDayAlarm As CheckBox
    Friend WithEvents chkAlarm2SecondMonitorAlarm As CheckBox
    Friend WithEvents chkAlarmRadioKeyArmSirenWarning As CheckBox
    Friend WithEvents chkAlarmSirenOnAutoExclude As CheckBox
    Friend WithEvents chkAlarmDisableInternalSiren As CheckBox
    Friend WithEvents chkAlarmDisableBacklighting As CheckBox
    Friend WithEvents chkAlarmAutoExclude As CheckBox
    Friend WithEvents chkAlarmTamperLockout As CheckBox
    Friend WithEvents chkAlarmEntryBeeps As CheckBox
    Friend WithEvents lblAlarmDoorBellType As Label
    Friend WithEvents lblAlarmDoorBellVolume As Label
    Friend WithEvents lblAlarmSupervisoryTime As Label
    Friend WithEvents lblAlarmResetTime As Label
    Friend WithEvents lblAlarmExitDelayTime As Label
    Friend WithEvents lblAlarmEntryDelayTime As Label
    Friend WithEvents chkAlarmRadioJamming As CheckBox
    Friend WithEvents chkAlarmRadioSubstitution As CheckBox
    Friend WithEvents btnFactoryDefaultPanelOptions As Button
    Friend WithEvents picR8 As PictureBox
End Class
