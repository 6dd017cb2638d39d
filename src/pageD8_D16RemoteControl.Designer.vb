<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pageD8_D16RemoteControl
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pageD8_D16RemoteControl))
        Me.btnArm = New System.Windows.Forms.Button()
        Me.btnMonitor = New System.Windows.Forms.Button()
        Me.btnFire = New System.Windows.Forms.Button()
        Me.btnMedical = New System.Windows.Forms.Button()
        Me.btnPanic = New System.Windows.Forms.Button()
        Me.btnMemory = New System.Windows.Forms.Button()
        Me.btn0 = New System.Windows.Forms.Button()
        Me.btnProgram = New System.Windows.Forms.Button()
        Me.btn6 = New System.Windows.Forms.Button()
        Me.btn8 = New System.Windows.Forms.Button()
        Me.btn7 = New System.Windows.Forms.Button()
        Me.btnEnter = New System.Windows.Forms.Button()
        Me.btn9 = New System.Windows.Forms.Button()
        Me.btn5 = New System.Windows.Forms.Button()
        Me.btn4 = New System.Windows.Forms.Button()
        Me.btn3 = New System.Windows.Forms.Button()
        Me.btn2 = New System.Windows.Forms.Button()
        Me.btn1 = New System.Windows.Forms.Button()
        Me.btnExclude = New System.Windows.Forms.Button()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpZones1 = New System.Windows.Forms.TabPage()
        Me.lblZoneInputUnsealed = New System.Windows.Forms.Label()
        Me.lblZoneRadioUnsealed = New System.Windows.Forms.Label()
        Me.lblZoneCBusUnsealed = New System.Windows.Forms.Label()
        Me.lblZoneInDelay = New System.Windows.Forms.Label()
        Me.lblZoneInDoubleTrigger = New System.Windows.Forms.Label()
        Me.lblZoneInAlarm = New System.Windows.Forms.Label()
        Me.lblZoneExcluded = New System.Windows.Forms.Label()
        Me.lblZoneAutoExcluded = New System.Windows.Forms.Label()
        Me.tpZones2 = New System.Windows.Forms.TabPage()
        Me.lblZoneSupervisionFailPending = New System.Windows.Forms.Label()
        Me.lblZoneSupervisionFail = New System.Windows.Forms.Label()
        Me.lblZoneDoorsOpen = New System.Windows.Forms.Label()
        Me.lblZoneDetectorLowBattery = New System.Windows.Forms.Label()
        Me.lblZoneDetectorTamper = New System.Windows.Forms.Label()
        Me.tpArming = New System.Windows.Forms.TabPage()
        Me.lblArmingDayZoneSelect = New System.Windows.Forms.Label()
        Me.lblArmingMemoryMode = New System.Windows.Forms.Label()
        Me.lblArmingManualExcludeMode = New System.Windows.Forms.Label()
        Me.lblArmingEntryDelay1On = New System.Windows.Forms.Label()
        Me.lblArmingDayModeArmed = New System.Windows.Forms.Label()
        Me.lblArmingMonitorArmed = New System.Windows.Forms.Label()
        Me.lblArmingEntryDelay2On = New System.Windows.Forms.Label()
        Me.lblArmingArea2FullyArmed = New System.Windows.Forms.Label()
        Me.lblArmingArea1FullyArmed = New System.Windows.Forms.Label()
        Me.lblArmingArea2Armed = New System.Windows.Forms.Label()
        Me.lblArmingArea1Armed = New System.Windows.Forms.Label()
        Me.tpMiscAlarms = New System.Windows.Forms.TabPage()
        Me.lblMiscAlarmCBusFail = New System.Windows.Forms.Label()
        Me.lblMiscAlarmMainsFail = New System.Windows.Forms.Label()
        Me.lblMiscAlarmPanelBatteryLow = New System.Windows.Forms.Label()
        Me.lblMiscAlarmRadioKeyBatteryLow = New System.Windows.Forms.Label()
        Me.lblMiscAlarmRadioKeyPanic = New System.Windows.Forms.Label()
        Me.lblMiscAlarmKeypadTamper = New System.Windows.Forms.Label()
        Me.lblMiscAlarmPanelTamper = New System.Windows.Forms.Label()
        Me.lblMiscAlarmExternalTamper = New System.Windows.Forms.Label()
        Me.lblMiscAlarmInstalEnd = New System.Windows.Forms.Label()
        Me.lblMiscAlarmFire = New System.Windows.Forms.Label()
        Me.lblMiscAlarmMedical = New System.Windows.Forms.Label()
        Me.lblMiscAlarmPanic = New System.Windows.Forms.Label()
        Me.lblMiscAlarmDuress = New System.Windows.Forms.Label()
        Me.tpOutputs = New System.Windows.Forms.TabPage()
        Me.lblOutputReset = New System.Windows.Forms.Label()
        Me.lblOutputPowerFail = New System.Windows.Forms.Label()
        Me.lblOutputMonitorOut = New System.Windows.Forms.Label()
        Me.lblOutputTamperXpand = New System.Windows.Forms.Label()
        Me.lblOutputPanelBatteryFail = New System.Windows.Forms.Label()
        Me.lblOutputAux4 = New System.Windows.Forms.Label()
        Me.lblOutputAux3 = New System.Windows.Forms.Label()
        Me.lblOutputAux2 = New System.Windows.Forms.Label()
        Me.lblOutputAux1 = New System.Windows.Forms.Label()
        Me.lblOutputKeypadDisplayEnable = New System.Windows.Forms.Label()
        Me.lblOutputStrobe = New System.Windows.Forms.Label()
        Me.lblOutputSirenFire = New System.Windows.Forms.Label()
        Me.lblOutputSonalert = New System.Windows.Forms.Label()
        Me.lblOutputSirenSoftMonitor = New System.Windows.Forms.Label()
        Me.lblOutputSirenSoft = New System.Windows.Forms.Label()
        Me.lblOutputSirenLoud = New System.Windows.Forms.Label()
        Me.lblStatusTime = New System.Windows.Forms.Label()
        Me.grpKeypad = New System.Windows.Forms.GroupBox()
        Me.txtKeypadString = New System.Windows.Forms.TextBox()
        Me.btnSendCommand = New System.Windows.Forms.Button()
        Me.grpPanelStatus = New System.Windows.Forms.GroupBox()
        Me.btnLoadStatus = New System.Windows.Forms.Button()
        Me.lblOutputAux8 = New System.Windows.Forms.Label()
        Me.lblOutputAux7 = New System.Windows.Forms.Label()
        Me.lblOutputAux6 = New System.Windows.Forms.Label()
        Me.lblOutputAux5 = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.tpZones1.SuspendLayout()
        Me.tpZones2.SuspendLayout()
        Me.tpArming.SuspendLayout()
        Me.tpMiscAlarms.SuspendLayout()
        Me.tpOutputs.SuspendLayout()
        Me.grpKeypad.SuspendLayout()
        Me.grpPanelStatus.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnArm
        '
        resources.ApplyResources(Me.btnArm, "btnArm")
        Me.btnArm.Name = "btnArm"
        Me.btnArm.Tag = "16"
        Me.btnArm.UseVisualStyleBackColor = True
        '
        'btnMonitor
        '
        resources.ApplyResources(Me.btnMonitor, "btnMonitor")
        Me.btnMonitor.Name = "btnMonitor"
        Me.btnMonitor.Tag = "27"
        Me.btnMonitor.UseVisualStyleBackColor = True
        '
        'btnFire
        '
        resources.ApplyResources(Me.btnFire, "btnFire")
        Me.btnFire.Name = "btnFire"
        Me.btnFire.Tag = "31"
        Me.btnFire.UseVisualStyleBackColor = True
        '
        'btnMedical
        '
        resources.ApplyResources(Me.btnMedical, "btnMedical")
        Me.btnMedical.Name = "btnMedical"
        Me.btnMedical.Tag = "32"
        Me.btnMedical.UseVisualStyleBackColor = True
        '
        'btnPanic
        '
        resources.ApplyResources(Me.btnPanic, "btnPanic")
        Me.btnPanic.Name = "btnPanic"
        Me.btnPanic.Tag = "33"
        Me.btnPanic.UseVisualStyleBackColor = True
        '
        'btnMemory
        '
        resources.ApplyResources(Me.btnMemory, "btnMemory")
        Me.btnMemory.Name = "btnMemory"
        Me.btnMemory.Tag = "30"
        Me.btnMemory.UseVisualStyleBackColor = True
        '
        'btn0
        '
        resources.ApplyResources(Me.btn0, "btn0")
        Me.btn0.Name = "btn0"
        Me.btn0.Tag = "0"
        Me.btn0.UseVisualStyleBackColor = True
        '
        'btnProgram
        '
        resources.ApplyResources(Me.btnProgram, "btnProgram")
        Me.btnProgram.Name = "btnProgram"
        Me.btnProgram.Tag = "34"
        Me.btnProgram.UseVisualStyleBackColor = True
        '
        'btn6
        '
        resources.ApplyResources(Me.btn6, "btn6")
        Me.btn6.Name = "btn6"
        Me.btn6.Tag = "6"
        Me.btn6.UseVisualStyleBackColor = True
        '
        'btn8
        '
        resources.ApplyResources(Me.btn8, "btn8")
        Me.btn8.Name = "btn8"
        Me.btn8.Tag = "8"
        Me.btn8.UseVisualStyleBackColor = True
        '
        'btn7
        '
        resources.ApplyResources(Me.btn7, "btn7")
        Me.btn7.Name = "btn7"
        Me.btn7.Tag = "7"
        Me.btn7.UseVisualStyleBackColor = True
        '
        'btnEnter
        '
        resources.ApplyResources(Me.btnEnter, "btnEnter")
        Me.btnEnter.Name = "btnEnter"
        Me.btnEnter.Tag = "28"
        Me.btnEnter.UseVisualStyleBackColor = True
        '
        'btn9
        '
        resources.ApplyResources(Me.btn9, "btn9")
        Me.btn9.Name = "btn9"
        Me.btn9.Tag = "9"
        Me.btn9.UseVisualStyleBackColor = True
        '
        'btn5
        '
        resources.ApplyResources(Me.btn5, "btn5")
        Me.btn5.Name = "btn5"
        Me.btn5.Tag = "5"
        Me.btn5.UseVisualStyleBackColor = True
        '
        'btn4
        '
        resources.ApplyResources(Me.btn4, "btn4")
        Me.btn4.Name = "btn4"
        Me.btn4.Tag = "4"
        Me.btn4.UseVisualStyleBackColor = True
        '
        'btn3
        '
        resources.ApplyResources(Me.btn3, "btn3")
        Me.btn3.Name = "btn3"
        Me.btn3.Tag = "3"
        Me.btn3.UseVisualStyleBackColor = True
        '
        'btn2
        '
        resources.ApplyResources(Me.btn2, "btn2")
        Me.btn2.Name = "btn2"
        Me.btn2.Tag = "2"
        Me.btn2.UseVisualStyleBackColor = True
        '
        'btn1
        '
        resources.ApplyResources(Me.btn1, "btn1")
        Me.btn1.Name = "btn1"
        Me.btn1.Tag = "1"
        Me.btn1.UseVisualStyleBackColor = True
        '
        'btnExclude
        '
        resources.ApplyResources(Me.btnExclude, "btnExclude")
        Me.btnExclude.Name = "btnExclude"
        Me.btnExclude.Tag = "29"
        Me.btnExclude.UseVisualStyleBackColor = True
        '
        'btnClear
        '
        resources.ApplyResources(Me.btnClear, "btnClear")
        Me.btnClear.Name = "btnClear"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        resources.ApplyResources(Me.btnDelete, "btnDelete")
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpZones1)
        Me.TabControl1.Controls.Add(Me.tpZones2)
        Me.TabControl1.Controls.Add(Me.tpArming)
        Me.TabControl1.Controls.Add(Me.tpMiscAlarms)
        Me.TabControl1.Controls.Add(Me.tpOutputs)
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'tpZones1
        '
        Me.tpZones1.Controls.Add(Me.lblZoneInputUnsealed)
        Me.tpZones1.Controls.Add(Me.lblZoneRadioUnsealed)
        Me.tpZones1.Controls.Add(Me.lblZoneCBusUnsealed)
        Me.tpZones1.Controls.Add(Me.lblZoneInDelay)
        Me.tpZones1.Controls.Add(Me.lblZoneInDoubleTrigger)
        Me.tpZones1.Controls.Add(Me.lblZoneInAlarm)
        Me.tpZones1.Controls.Add(Me.lblZoneExcluded)
        Me.tpZones1.Controls.Add(Me.lblZoneAutoExcluded)
        resources.ApplyResources(Me.tpZones1, "tpZones1")
        Me.tpZones1.Name = "tpZones1"
        Me.tpZones1.UseVisualStyleBackColor = True
        '
        'lblZoneInputUnsealed
        '
        Me.lblZoneInputUnsealed.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblZoneInputUnsealed, "lblZoneInputUnsealed")
        Me.lblZoneInputUnsealed.Name = "lblZoneInputUnsealed"
        '
        'lblZoneRadioUnsealed
        '
        Me.lblZoneRadioUnsealed.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblZoneRadioUnsealed, "lblZoneRadioUnsealed")
        Me.lblZoneRadioUnsealed.Name = "lblZoneRadioUnsealed"
        '
        'lblZoneCBusUnsealed
        '
        Me.lblZoneCBusUnsealed.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblZoneCBusUnsealed, "lblZoneCBusUnsealed")
        Me.lblZoneCBusUnsealed.Name = "lblZoneCBusUnsealed"
        '
        'lblZoneInDelay
        '
        Me.lblZoneInDelay.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblZoneInDelay, "lblZoneInDelay")
        Me.lblZoneInDelay.Name = "lblZoneInDelay"
        '
        'lblZoneInDoubleTrigger
        '
        Me.lblZoneInDoubleTrigger.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblZoneInDoubleTrigger, "lblZoneInDoubleTrigger")
        Me.lblZoneInDoubleTrigger.Name = "lblZoneInDoubleTrigger"
        '
        'lblZoneInAlarm
        '
        Me.lblZoneInAlarm.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblZoneInAlarm, "lblZoneInAlarm")
        Me.lblZoneInAlarm.Name = "lblZoneInAlarm"
        '
        'lblZoneExcluded
        '
        Me.lblZoneExcluded.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblZoneExcluded, "lblZoneExcluded")
        Me.lblZoneExcluded.Name = "lblZoneExcluded"
        '
        'lblZoneAutoExcluded
        '
        Me.lblZoneAutoExcluded.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblZoneAutoExcluded, "lblZoneAutoExcluded")
        Me.lblZoneAutoExcluded.Name = "lblZoneAutoExcluded"
        '
        'tpZones2
        '
        Me.tpZones2.Controls.Add(Me.lblZoneSupervisionFailPending)
        Me.tpZones2.Controls.Add(Me.lblZoneSupervisionFail)
        Me.tpZones2.Controls.Add(Me.lblZoneDoorsOpen)
        Me.tpZones2.Controls.Add(Me.lblZoneDetectorLowBattery)
        Me.tpZones2.Controls.Add(Me.lblZoneDetectorTamper)
        resources.ApplyResources(Me.tpZones2, "tpZones2")
        Me.tpZones2.Name = "tpZones2"
        Me.tpZones2.UseVisualStyleBackColor = True
        '
        'lblZoneSupervisionFailPending
        '
        Me.lblZoneSupervisionFailPending.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblZoneSupervisionFailPending, "lblZoneSupervisionFailPending")
        Me.lblZoneSupervisionFailPending.Name = "lblZoneSupervisionFailPending"
        '
        'lblZoneSupervisionFail
        '
        Me.lblZoneSupervisionFail.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblZoneSupervisionFail, "lblZoneSupervisionFail")
        Me.lblZoneSupervisionFail.Name = "lblZoneSupervisionFail"
        '
        'lblZoneDoorsOpen
        '
        Me.lblZoneDoorsOpen.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblZoneDoorsOpen, "lblZoneDoorsOpen")
        Me.lblZoneDoorsOpen.Name = "lblZoneDoorsOpen"
        '
        'lblZoneDetectorLowBattery
        '
        Me.lblZoneDetectorLowBattery.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblZoneDetectorLowBattery, "lblZoneDetectorLowBattery")
        Me.lblZoneDetectorLowBattery.Name = "lblZoneDetectorLowBattery"
        '
        'lblZoneDetectorTamper
        '
        Me.lblZoneDetectorTamper.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblZoneDetectorTamper, "lblZoneDetectorTamper")
        Me.lblZoneDetectorTamper.Name = "lblZoneDetectorTamper"
        '
        'tpArming
        '
        Me.tpArming.Controls.Add(Me.lblArmingDayZoneSelect)
        Me.tpArming.Controls.Add(Me.lblArmingMemoryMode)
        Me.tpArming.Controls.Add(Me.lblArmingManualExcludeMode)
        Me.tpArming.Controls.Add(Me.lblArmingEntryDelay1On)
        Me.tpArming.Controls.Add(Me.lblArmingDayModeArmed)
        Me.tpArming.Controls.Add(Me.lblArmingMonitorArmed)
        Me.tpArming.Controls.Add(Me.lblArmingEntryDelay2On)
        Me.tpArming.Controls.Add(Me.lblArmingArea2FullyArmed)
        Me.tpArming.Controls.Add(Me.lblArmingArea1FullyArmed)
        Me.tpArming.Controls.Add(Me.lblArmingArea2Armed)
        Me.tpArming.Controls.Add(Me.lblArmingArea1Armed)
        resources.ApplyResources(Me.tpArming, "tpArming")
        Me.tpArming.Name = "tpArming"
        Me.tpArming.UseVisualStyleBackColor = True
        '
        'lblArmingDayZoneSelect
        '
        Me.lblArmingDayZoneSelect.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblArmingDayZoneSelect, "lblArmingDayZoneSelect")
        Me.lblArmingDayZoneSelect.Name = "lblArmingDayZoneSelect"
        '
        'lblArmingMemoryMode
        '
        Me.lblArmingMemoryMode.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblArmingMemoryMode, "lblArmingMemoryMode")
        Me.lblArmingMemoryMode.Name = "lblArmingMemoryMode"
        '
        'lblArmingManualExcludeMode
        '
        Me.lblArmingManualExcludeMode.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblArmingManualExcludeMode, "lblArmingManualExcludeMode")
        Me.lblArmingManualExcludeMode.Name = "lblArmingManualExcludeMode"
        '
        'lblArmingEntryDelay1On
        '
        Me.lblArmingEntryDelay1On.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblArmingEntryDelay1On, "lblArmingEntryDelay1On")
        Me.lblArmingEntryDelay1On.Name = "lblArmingEntryDelay1On"
        '
        'lblArmingDayModeArmed
        '
        Me.lblArmingDayModeArmed.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblArmingDayModeArmed, "lblArmingDayModeArmed")
        Me.lblArmingDayModeArmed.Name = "lblArmingDayModeArmed"
        '
        'lblArmingMonitorArmed
        '
        Me.lblArmingMonitorArmed.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblArmingMonitorArmed, "lblArmingMonitorArmed")
        Me.lblArmingMonitorArmed.Name = "lblArmingMonitorArmed"
        '
        'lblArmingEntryDelay2On
        '
        Me.lblArmingEntryDelay2On.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblArmingEntryDelay2On, "lblArmingEntryDelay2On")
        Me.lblArmingEntryDelay2On.Name = "lblArmingEntryDelay2On"
        '
        'lblArmingArea2FullyArmed
        '
        Me.lblArmingArea2FullyArmed.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblArmingArea2FullyArmed, "lblArmingArea2FullyArmed")
        Me.lblArmingArea2FullyArmed.Name = "lblArmingArea2FullyArmed"
        '
        'lblArmingArea1FullyArmed
        '
        Me.lblArmingArea1FullyArmed.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblArmingArea1FullyArmed, "lblArmingArea1FullyArmed")
        Me.lblArmingArea1FullyArmed.Name = "lblArmingArea1FullyArmed"
        '
        'lblArmingArea2Armed
        '
        Me.lblArmingArea2Armed.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblArmingArea2Armed, "lblArmingArea2Armed")
        Me.lblArmingArea2Armed.Name = "lblArmingArea2Armed"
        '
        'lblArmingArea1Armed
        '
        Me.lblArmingArea1Armed.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblArmingArea1Armed, "lblArmingArea1Armed")
        Me.lblArmingArea1Armed.Name = "lblArmingArea1Armed"
        '
        'tpMiscAlarms
        '
        Me.tpMiscAlarms.Controls.Add(Me.lblMiscAlarmCBusFail)
        Me.tpMiscAlarms.Controls.Add(Me.lblMiscAlarmMainsFail)
        Me.tpMiscAlarms.Controls.Add(Me.lblMiscAlarmPanelBatteryLow)
        Me.tpMiscAlarms.Controls.Add(Me.lblMiscAlarmRadioKeyBatteryLow)
        Me.tpMiscAlarms.Controls.Add(Me.lblMiscAlarmRadioKeyPanic)
        Me.tpMiscAlarms.Controls.Add(Me.lblMiscAlarmKeypadTamper)
        Me.tpMiscAlarms.Controls.Add(Me.lblMiscAlarmPanelTamper)
        Me.tpMiscAlarms.Controls.Add(Me.lblMiscAlarmExternalTamper)
        Me.tpMiscAlarms.Controls.Add(Me.lblMiscAlarmInstalEnd)
        Me.tpMiscAlarms.Controls.Add(Me.lblMiscAlarmFire)
        Me.tpMiscAlarms.Controls.Add(Me.lblMiscAlarmMedical)
        Me.tpMiscAlarms.Controls.Add(Me.lblMiscAlarmPanic)
        Me.tpMiscAlarms.Controls.Add(Me.lblMiscAlarmDuress)
        resources.ApplyResources(Me.tpMiscAlarms, "tpMiscAlarms")
        Me.tpMiscAlarms.Name = "tpMiscAlarms"
        Me.tpMiscAlarms.UseVisualStyleBackColor = True
        '
        'lblMiscAlarmCBusFail
        '
        Me.lblMiscAlarmCBusFail.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMiscAlarmCBusFail, "lblMiscAlarmCBusFail")
        Me.lblMiscAlarmCBusFail.Name = "lblMiscAlarmCBusFail"
        '
        'lblMiscAlarmMainsFail
        '
        Me.lblMiscAlarmMainsFail.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMiscAlarmMainsFail, "lblMiscAlarmMainsFail")
        Me.lblMiscAlarmMainsFail.Name = "lblMiscAlarmMainsFail"
        '
        'lblMiscAlarmPanelBatteryLow
        '
        Me.lblMiscAlarmPanelBatteryLow.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMiscAlarmPanelBatteryLow, "lblMiscAlarmPanelBatteryLow")
        Me.lblMiscAlarmPanelBatteryLow.Name = "lblMiscAlarmPanelBatteryLow"
        '
        'lblMiscAlarmRadioKeyBatteryLow
        '
        Me.lblMiscAlarmRadioKeyBatteryLow.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMiscAlarmRadioKeyBatteryLow, "lblMiscAlarmRadioKeyBatteryLow")
        Me.lblMiscAlarmRadioKeyBatteryLow.Name = "lblMiscAlarmRadioKeyBatteryLow"
        '
        'lblMiscAlarmRadioKeyPanic
        '
        Me.lblMiscAlarmRadioKeyPanic.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMiscAlarmRadioKeyPanic, "lblMiscAlarmRadioKeyPanic")
        Me.lblMiscAlarmRadioKeyPanic.Name = "lblMiscAlarmRadioKeyPanic"
        '
        'lblMiscAlarmKeypadTamper
        '
        Me.lblMiscAlarmKeypadTamper.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMiscAlarmKeypadTamper, "lblMiscAlarmKeypadTamper")
        Me.lblMiscAlarmKeypadTamper.Name = "lblMiscAlarmKeypadTamper"
        '
        'lblMiscAlarmPanelTamper
        '
        Me.lblMiscAlarmPanelTamper.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMiscAlarmPanelTamper, "lblMiscAlarmPanelTamper")
        Me.lblMiscAlarmPanelTamper.Name = "lblMiscAlarmPanelTamper"
        '
        'lblMiscAlarmExternalTamper
        '
        Me.lblMiscAlarmExternalTamper.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMiscAlarmExternalTamper, "lblMiscAlarmExternalTamper")
        Me.lblMiscAlarmExternalTamper.Name = "lblMiscAlarmExternalTamper"
        '
        'lblMiscAlarmInstalEnd
        '
        Me.lblMiscAlarmInstalEnd.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMiscAlarmInstalEnd, "lblMiscAlarmInstalEnd")
        Me.lblMiscAlarmInstalEnd.Name = "lblMiscAlarmInstalEnd"
        '
        'lblMiscAlarmFire
        '
        Me.lblMiscAlarmFire.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMiscAlarmFire, "lblMiscAlarmFire")
        Me.lblMiscAlarmFire.Name = "lblMiscAlarmFire"
        '
        'lblMiscAlarmMedical
        '
        Me.lblMiscAlarmMedical.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMiscAlarmMedical, "lblMiscAlarmMedical")
        Me.lblMiscAlarmMedical.Name = "lblMiscAlarmMedical"
        '
        'lblMiscAlarmPanic
        '
        Me.lblMiscAlarmPanic.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMiscAlarmPanic, "lblMiscAlarmPanic")
        Me.lblMiscAlarmPanic.Name = "lblMiscAlarmPanic"
        '
        'lblMiscAlarmDuress
        '
        Me.lblMiscAlarmDuress.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMiscAlarmDuress, "lblMiscAlarmDuress")
        Me.lblMiscAlarmDuress.Name = "lblMiscAlarmDuress"
        '
        'tpOutputs
        '
        Me.tpOutputs.Controls.Add(Me.lblOutputAux8)
        Me.tpOutputs.Controls.Add(Me.lblOutputAux7)
        Me.tpOutputs.Controls.Add(Me.lblOutputAux6)
        Me.tpOutputs.Controls.Add(Me.lblOutputAux5)
        Me.tpOutputs.Controls.Add(Me.lblOutputReset)
        Me.tpOutputs.Controls.Add(Me.lblOutputPowerFail)
        Me.tpOutputs.Controls.Add(Me.lblOutputMonitorOut)
        Me.tpOutputs.Controls.Add(Me.lblOutputTamperXpand)
        Me.tpOutputs.Controls.Add(Me.lblOutputPanelBatteryFail)
        Me.tpOutputs.Controls.Add(Me.lblOutputAux4)
        Me.tpOutputs.Controls.Add(Me.lblOutputAux3)
        Me.tpOutputs.Controls.Add(Me.lblOutputAux2)
        Me.tpOutputs.Controls.Add(Me.lblOutputAux1)
        Me.tpOutputs.Controls.Add(Me.lblOutputKeypadDisplayEnable)
        Me.tpOutputs.Controls.Add(Me.lblOutputStrobe)
        Me.tpOutputs.Controls.Add(Me.lblOutputSirenFire)
        Me.tpOutputs.Controls.Add(Me.lblOutputSonalert)
        Me.tpOutputs.Controls.Add(Me.lblOutputSirenSoftMonitor)
        Me.tpOutputs.Controls.Add(Me.lblOutputSirenSoft)
        Me.tpOutputs.Controls.Add(Me.lblOutputSirenLoud)
        resources.ApplyResources(Me.tpOutputs, "tpOutputs")
        Me.tpOutputs.Name = "tpOutputs"
        Me.tpOutputs.UseVisualStyleBackColor = True
        '
        'lblOutputReset
        '
        Me.lblOutputReset.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblOutputReset, "lblOutputReset")
        Me.lblOutputReset.Name = "lblOutputReset"
        '
        'lblOutputPowerFail
        '
        Me.lblOutputPowerFail.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblOutputPowerFail, "lblOutputPowerFail")
        Me.lblOutputPowerFail.Name = "lblOutputPowerFail"
        '
        'lblOutputMonitorOut
        '
        Me.lblOutputMonitorOut.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblOutputMonitorOut, "lblOutputMonitorOut")
        Me.lblOutputMonitorOut.Name = "lblOutputMonitorOut"
        '
        'lblOutputTamperXpand
        '
        Me.lblOutputTamperXpand.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblOutputTamperXpand, "lblOutputTamperXpand")
        Me.lblOutputTamperXpand.Name = "lblOutputTamperXpand"
        '
        'lblOutputPanelBatteryFail
        '
        Me.lblOutputPanelBatteryFail.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblOutputPanelBatteryFail, "lblOutputPanelBatteryFail")
        Me.lblOutputPanelBatteryFail.Name = "lblOutputPanelBatteryFail"
        '
        'lblOutputAux4
        '
        Me.lblOutputAux4.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblOutputAux4, "lblOutputAux4")
        Me.lblOutputAux4.Name = "lblOutputAux4"
        '
        'lblOutputAux3
        '
        Me.lblOutputAux3.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblOutputAux3, "lblOutputAux3")
        Me.lblOutputAux3.Name = "lblOutputAux3"
        '
        'lblOutputAux2
        '
        Me.lblOutputAux2.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblOutputAux2, "lblOutputAux2")
        Me.lblOutputAux2.Name = "lblOutputAux2"
        '
        'lblOutputAux1
        '
        Me.lblOutputAux1.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblOutputAux1, "lblOutputAux1")
        Me.lblOutputAux1.Name = "lblOutputAux1"
        '
        'lblOutputKeypadDisplayEnable
        '
        Me.lblOutputKeypadDisplayEnable.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblOutputKeypadDisplayEnable, "lblOutputKeypadDisplayEnable")
        Me.lblOutputKeypadDisplayEnable.Name = "lblOutputKeypadDisplayEnable"
        '
        'lblOutputStrobe
        '
        Me.lblOutputStrobe.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblOutputStrobe, "lblOutputStrobe")
        Me.lblOutputStrobe.Name = "lblOutputStrobe"
        '
        'lblOutputSirenFire
        '
        Me.lblOutputSirenFire.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblOutputSirenFire, "lblOutputSirenFire")
        Me.lblOutputSirenFire.Name = "lblOutputSirenFire"
        '
        'lblOutputSonalert
        '
        Me.lblOutputSonalert.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblOutputSonalert, "lblOutputSonalert")
        Me.lblOutputSonalert.Name = "lblOutputSonalert"
        '
        'lblOutputSirenSoftMonitor
        '
        Me.lblOutputSirenSoftMonitor.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblOutputSirenSoftMonitor, "lblOutputSirenSoftMonitor")
        Me.lblOutputSirenSoftMonitor.Name = "lblOutputSirenSoftMonitor"
        '
        'lblOutputSirenSoft
        '
        Me.lblOutputSirenSoft.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblOutputSirenSoft, "lblOutputSirenSoft")
        Me.lblOutputSirenSoft.Name = "lblOutputSirenSoft"
        '
        'lblOutputSirenLoud
        '
        Me.lblOutputSirenLoud.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblOutputSirenLoud, "lblOutputSirenLoud")
        Me.lblOutputSirenLoud.Name = "lblOutputSirenLoud"
        '
        'lblStatusTime
        '
        Me.lblStatusTime.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblStatusTime, "lblStatusTime")
        Me.lblStatusTime.Name = "lblStatusTime"
        '
        'grpKeypad
        '
        Me.grpKeypad.Controls.Add(Me.txtKeypadString)
        Me.grpKeypad.Controls.Add(Me.btnSendCommand)
        Me.grpKeypad.Controls.Add(Me.btnArm)
        Me.grpKeypad.Controls.Add(Me.btnMonitor)
        Me.grpKeypad.Controls.Add(Me.btnDelete)
        Me.grpKeypad.Controls.Add(Me.btnFire)
        Me.grpKeypad.Controls.Add(Me.btnClear)
        Me.grpKeypad.Controls.Add(Me.btnMedical)
        Me.grpKeypad.Controls.Add(Me.btnPanic)
        Me.grpKeypad.Controls.Add(Me.btnExclude)
        Me.grpKeypad.Controls.Add(Me.btnMemory)
        Me.grpKeypad.Controls.Add(Me.btn1)
        Me.grpKeypad.Controls.Add(Me.btn0)
        Me.grpKeypad.Controls.Add(Me.btn2)
        Me.grpKeypad.Controls.Add(Me.btnProgram)
        Me.grpKeypad.Controls.Add(Me.btn3)
        Me.grpKeypad.Controls.Add(Me.btn6)
        Me.grpKeypad.Controls.Add(Me.btn4)
        Me.grpKeypad.Controls.Add(Me.btn8)
        Me.grpKeypad.Controls.Add(Me.btn5)
        Me.grpKeypad.Controls.Add(Me.btn7)
        Me.grpKeypad.Controls.Add(Me.btn9)
        Me.grpKeypad.Controls.Add(Me.btnEnter)
        resources.ApplyResources(Me.grpKeypad, "grpKeypad")
        Me.grpKeypad.Name = "grpKeypad"
        Me.grpKeypad.TabStop = False
        '
        'txtKeypadString
        '
        resources.ApplyResources(Me.txtKeypadString, "txtKeypadString")
        Me.txtKeypadString.Name = "txtKeypadString"
        Me.txtKeypadString.ReadOnly = True
        '
        'btnSendCommand
        '
        Me.btnSendCommand.Image = My.Resources.Resources.Up241
        resources.ApplyResources(Me.btnSendCommand, "btnSendCommand")
        Me.btnSendCommand.Name = "btnSendCommand"
        Me.btnSendCommand.UseVisualStyleBackColor = True
        '
        'grpPanelStatus
        '
        Me.grpPanelStatus.Controls.Add(Me.btnLoadStatus)
        Me.grpPanelStatus.Controls.Add(Me.TabControl1)
        Me.grpPanelStatus.Controls.Add(Me.lblStatusTime)
        resources.ApplyResources(Me.grpPanelStatus, "grpPanelStatus")
        Me.grpPanelStatus.Name = "grpPanelStatus"
        Me.grpPanelStatus.TabStop = False
        '
        'btnLoadStatus
        '
        Me.btnLoadStatus.Image = My.Resources.Resources.Down24
        resources.ApplyResources(Me.btnLoadStatus, "btnLoadStatus")
        Me.btnLoadStatus.Name = "btnLoadStatus"
        Me.btnLoadStatus.UseVisualStyleBackColor = True
        '
        'lblOutputAux8
        '
        Me.lblOutputAux8.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblOutputAux8, "lblOutputAux8")
        Me.lblOutputAux8.Name = "lblOutputAux8"
        '
        'lblOutputAux7
        '
        Me.lblOutputAux7.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblOutputAux7, "lblOutputAux7")
        Me.lblOutputAux7.Name = "lblOutputAux7"
        '
        'lblOutputAux6
        '
        Me.lblOutputAux6.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblOutputAux6, "lblOutputAux6")
        Me.lblOutputAux6.Name = "lblOutputAux6"
        '
        'lblOutputAux5
        '
        Me.lblOutputAux5.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblOutputAux5, "lblOutputAux5")
        Me.lblOutputAux5.Name = "lblOutputAux5"
        '
        'pageD8_D16RemoteControl
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grpPanelStatus)
        Me.Controls.Add(Me.grpKeypad)
        Me.Name = "pageD8_D16RemoteControl"
        Me.TabControl1.ResumeLayout(False)
        Me.tpZones1.ResumeLayout(False)
        Me.tpZones2.ResumeLayout(False)
        Me.tpArming.ResumeLayout(False)
        Me.tpMiscAlarms.ResumeLayout(False)
        Me.tpOutputs.ResumeLayout(False)
        Me.grpKeypad.ResumeLayout(False)
        Me.grpKeypad.PerformLayout()
        Me.grpPanelStatus.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnArm As System.Windows.Forms.Button
    Friend WithEvents btnLoadStatus As System.Windows.Forms.Button
    Friend WithEvents btnSendCommand As System.Windows.Forms.Button
    Friend WithEvents btnMonitor As System.Windows.Forms.Button
    Friend WithEvents btnFire As System.Windows.Forms.Button
    Friend WithEvents btnMedical As System.Windows.Forms.Button
    Friend WithEvents btnPanic As System.Windows.Forms.Button
    Friend WithEvents btnMemory As System.Windows.Forms.Button
    Friend WithEvents btn0 As System.Windows.Forms.Button
    Friend WithEvents btnProgram As System.Windows.Forms.Button
    Friend WithEvents btn6 As System.Windows.Forms.Button
    Friend WithEvents btn8 As System.Windows.Forms.Button
    Friend WithEvents btn7 As System.Windows.Forms.Button
    Friend WithEvents btnEnter As System.Windows.Forms.Button
    Friend WithEvents btn9 As System.Windows.Forms.Button
    Friend WithEvents btn5 As System.Windows.Forms.Button
    Friend WithEvents btn4 As System.Windows.Forms.Button
    Friend WithEvents btn3 As System.Windows.Forms.Button
    Friend WithEvents btn2 As System.Windows.Forms.Button
    Friend WithEvents btn1 As System.Windows.Forms.Button
    Friend WithEvents btnExclude As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpZones1 As System.Windows.Forms.TabPage
    Friend WithEvents lblZoneInputUnsealed As System.Windows.Forms.Label
    Friend WithEvents lblZoneRadioUnsealed As System.Windows.Forms.Label
    Friend WithEvents lblZoneInDelay As System.Windows.Forms.Label
    Friend WithEvents lblZoneInDoubleTrigger As System.Windows.Forms.Label
    Friend WithEvents lblZoneInAlarm As System.Windows.Forms.Label
    Friend WithEvents lblZoneExcluded As System.Windows.Forms.Label
    Friend WithEvents lblZoneAutoExcluded As System.Windows.Forms.Label
    Friend WithEvents tpArming As System.Windows.Forms.TabPage
    Friend WithEvents tpMiscAlarms As System.Windows.Forms.TabPage
    Friend WithEvents lblMiscAlarmCBusFail As System.Windows.Forms.Label
    Friend WithEvents lblMiscAlarmMainsFail As System.Windows.Forms.Label
    Friend WithEvents lblMiscAlarmPanelBatteryLow As System.Windows.Forms.Label
    Friend WithEvents lblMiscAlarmRadioKeyBatteryLow As System.Windows.Forms.Label
    Friend WithEvents lblMiscAlarmRadioKeyPanic As System.Windows.Forms.Label
    Friend WithEvents lblMiscAlarmKeypadTamper As System.Windows.Forms.Label
    Friend WithEvents lblMiscAlarmPanelTamper As System.Windows.Forms.Label
    Friend WithEvents lblMiscAlarmExternalTamper As System.Windows.Forms.Label
    Friend WithEvents lblMiscAlarmInstalEnd As System.Windows.Forms.Label
    Friend WithEvents lblMiscAlarmFire As System.Windows.Forms.Label
    Friend WithEvents lblMiscAlarmMedical As System.Windows.Forms.Label
    Friend WithEvents lblMiscAlarmPanic As System.Windows.Forms.Label
    Friend WithEvents lblMiscAlarmDuress As System.Windows.Forms.Label
    Friend WithEvents tpOutputs As System.Windows.Forms.TabPage
    Friend WithEvents tpZones2 As System.Windows.Forms.TabPage
    Friend WithEvents lblZoneSupervisionFailPending As System.Windows.Forms.Label
    Friend WithEvents lblZoneSupervisionFail As System.Windows.Forms.Label
    Friend WithEvents lblZoneDoorsOpen As System.Windows.Forms.Label
    Friend WithEvents lblZoneDetectorLowBattery As System.Windows.Forms.Label
    Friend WithEvents lblZoneDetectorTamper As System.Windows.Forms.Label
    Friend WithEvents lblZoneCBusUnsealed As System.Windows.Forms.Label
    Friend WithEvents lblOutputPowerFail As System.Windows.Forms.Label
    Friend WithEvents lblOutputMonitorOut As System.Windows.Forms.Label
    Friend WithEvents lblOutputTamperXpand As System.Windows.Forms.Label
    Friend WithEvents lblOutputPanelBatteryFail As System.Windows.Forms.Label
    Friend WithEvents lblOutputAux4 As System.Windows.Forms.Label
    Friend WithEvents lblOutputAux3 As System.Windows.Forms.Label
    Friend WithEvents lblOutputAux2 As System.Windows.Forms.Label
    Friend WithEvents lblOutputAux1 As System.Windows.Forms.Label
    Friend WithEvents lblOutputKeypadDisplayEnable As System.Windows.Forms.Label
    Friend WithEvents lblOutputStrobe As System.Windows.Forms.Label
    Friend WithEvents lblOutputSirenFire As System.Windows.Forms.Label
    Friend WithEvents lblOutputSonalert As System.Windows.Forms.Label
    Friend WithEvents lblOutputSirenSoftMonitor As System.Windows.Forms.Label
    Friend WithEvents lblOutputSirenSoft As System.Windows.Forms.Label
    Friend WithEvents lblOutputSirenLoud As System.Windows.Forms.Label
    Friend WithEvents lblArmingDayZoneSelect As System.Windows.Forms.Label
    Friend WithEvents lblArmingMemoryMode As System.Windows.Forms.Label
    Friend WithEvents lblArmingManualExcludeMode As System.Windows.Forms.Label
    Friend WithEvents lblArmingEntryDelay1On As System.Windows.Forms.Label
    Friend WithEvents lblArmingDayModeArmed As System.Windows.Forms.Label
    Friend WithEvents lblArmingMonitorArmed As System.Windows.Forms.Label
    Friend WithEvents lblArmingEntryDelay2On As System.Windows.Forms.Label
    Friend WithEvents lblArmingArea2FullyArmed As System.Windows.Forms.Label
    Friend WithEvents lblArmingArea1FullyArmed As System.Windows.Forms.Label
    Friend WithEvents lblArmingArea2Armed As System.Windows.Forms.Label
    Friend WithEvents lblArmingArea1Armed As System.Windows.Forms.Label
    Friend WithEvents lblOutputReset As System.Windows.Forms.Label
    Friend WithEvents lblStatusTime As System.Windows.Forms.Label
    Friend WithEvents grpKeypad As System.Windows.Forms.GroupBox
    Friend WithEvents grpPanelStatus As System.Windows.Forms.GroupBox
    Friend WithEvents txtKeypadString As System.Windows.Forms.TextBox
    Friend WithEvents lblOutputAux8 As System.Windows.Forms.Label
    Friend WithEvents lblOutputAux7 As System.Windows.Forms.Label
    Friend WithEvents lblOutputAux6 As System.Windows.Forms.Label
    Friend WithEvents lblOutputAux5 As System.Windows.Forms.Label

End Class
