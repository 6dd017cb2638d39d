<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pageEco8Options2
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents grpP68E As System.Windows.Forms.GroupBox
    Friend WithEvents chkAlarmRadioAuxTogglesAux1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmRadioPanicPulsesAux1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmRadioPanicTogglesAux1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmQuietChirps As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarm24HourZoneFireSiren As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmArmUnsealWarning As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarm3k3Resistor As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmZoneSplit As System.Windows.Forms.CheckBox
    Friend WithEvents grpP69E As System.Windows.Forms.GroupBox
    Friend WithEvents chkAlarmMonitorArmChirps As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmDisableMainsFail As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmRadioKeyMonitor As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmArm6Beeps As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmQuietMonitorSiren As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmPulseArea2Output As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmPulseArea1Output As System.Windows.Forms.CheckBox
    Friend WithEvents grpAux2Output As System.Windows.Forms.GroupBox
    Friend WithEvents grpAux1Output As System.Windows.Forms.GroupBox
    Friend WithEvents radP65E8E As System.Windows.Forms.RadioButton
    Friend WithEvents radP65E7E As System.Windows.Forms.RadioButton
    Friend WithEvents radP65E6E As System.Windows.Forms.RadioButton
    Friend WithEvents radP65E5E As System.Windows.Forms.RadioButton
    Friend WithEvents radAux1RadioAuxButtonPulse As System.Windows.Forms.RadioButton
    Friend WithEvents radAux1RadioAuxButtonToggle As System.Windows.Forms.RadioButton
    Friend WithEvents radAux1Area1Armed As System.Windows.Forms.RadioButton
    Friend WithEvents radAux1SmokeDetectorOutput As System.Windows.Forms.RadioButton
    Friend WithEvents radP66E8E As System.Windows.Forms.RadioButton
    Friend WithEvents radP66E7E As System.Windows.Forms.RadioButton
    Friend WithEvents radAux2FailToCommunicate As System.Windows.Forms.RadioButton
    Friend WithEvents radAux2LineFail As System.Windows.Forms.RadioButton
    Friend WithEvents radAux2RadioPanicButtonPulse As System.Windows.Forms.RadioButton
    Friend WithEvents radAux2RadioPanicButtonToggle As System.Windows.Forms.RadioButton
    Friend WithEvents radAux2Area2Armed As System.Windows.Forms.RadioButton
    Friend WithEvents radAux2ZoneAlarm As System.Windows.Forms.RadioButton
    Friend WithEvents cboAlarmEOLResistor As System.Windows.Forms.ComboBox
    Friend WithEvents lblAlarmEOLResistor As System.Windows.Forms.Label
    Friend WithEvents chkAlarmMonitorArm4Button As System.Windows.Forms.CheckBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grpP68E = New System.Windows.Forms.GroupBox()
        Me.chkAlarmRadioAuxTogglesAux1 = New System.Windows.Forms.CheckBox()
        Me.chkAlarmRadioPanicPulsesAux1 = New System.Windows.Forms.CheckBox()
        Me.chkAlarmRadioPanicTogglesAux1 = New System.Windows.Forms.CheckBox()
        Me.chkAlarmQuietChirps = New System.Windows.Forms.CheckBox()
        Me.chkAlarm24HourZoneFireSiren = New System.Windows.Forms.CheckBox()
        Me.chkAlarmArmUnsealWarning = New System.Windows.Forms.CheckBox()
        Me.chkAlarm3k3Resistor = New System.Windows.Forms.CheckBox()
        Me.chkAlarmZoneSplit = New System.Windows.Forms.CheckBox()
        Me.grpP69E = New System.Windows.Forms.GroupBox()
        Me.chkAlarmMonitorArm4Button = New System.Windows.Forms.CheckBox()
        Me.chkAlarmMonitorArmChirps = New System.Windows.Forms.CheckBox()
        Me.chkAlarmDisableMainsFail = New System.Windows.Forms.CheckBox()
        Me.chkAlarmRadioKeyMonitor = New System.Windows.Forms.CheckBox()
        Me.chkAlarmArm6Beeps = New System.Windows.Forms.CheckBox()
        Me.chkAlarmQuietMonitorSiren = New System.Windows.Forms.CheckBox()
        Me.chkAlarmPulseArea2Output = New System.Windows.Forms.CheckBox()
        Me.chkAlarmPulseArea1Output = New System.Windows.Forms.CheckBox()
        Me.grpAux2Output = New System.Windows.Forms.GroupBox()
        Me.radP66E8E = New System.Windows.Forms.RadioButton()
        Me.radP66E7E = New System.Windows.Forms.RadioButton()
        Me.radAux2FailToCommunicate = New System.Windows.Forms.RadioButton()
        Me.radAux2LineFail = New System.Windows.Forms.RadioButton()
        Me.radAux2RadioPanicButtonPulse = New System.Windows.Forms.RadioButton()
        Me.radAux2RadioPanicButtonToggle = New System.Windows.Forms.RadioButton()
        Me.radAux2Area2Armed = New System.Windows.Forms.RadioButton()
        Me.radAux2ZoneAlarm = New System.Windows.Forms.RadioButton()
        Me.grpAux1Output = New System.Windows.Forms.GroupBox()
        Me.radP65E8E = New System.Windows.Forms.RadioButton()
        Me.radP65E7E = New System.Windows.Forms.RadioButton()
        Me.radP65E6E = New System.Windows.Forms.RadioButton()
        Me.radP65E5E = New System.Windows.Forms.RadioButton()
        Me.radAux1RadioAuxButtonPulse = New System.Windows.Forms.RadioButton()
        Me.radAux1RadioAuxButtonToggle = New System.Windows.Forms.RadioButton()
        Me.radAux1Area1Armed = New System.Windows.Forms.RadioButton()
        Me.radAux1SmokeDetectorOutput = New System.Windows.Forms.RadioButton()
        Me.cboAlarmEOLResistor = New System.Windows.Forms.ComboBox()
        Me.lblAlarmEOLResistor = New System.Windows.Forms.Label()
        Me.grpP68E.SuspendLayout
        Me.grpP69E.SuspendLayout
        Me.grpAux2Output.SuspendLayout
        Me.grpAux1Output.SuspendLayout
        Me.SuspendLayout
        '
        'grpP68E
        '
        Me.grpP68E.Controls.Add(Me.chkAlarmRadioAuxTogglesAux1)
        Me.grpP68E.Controls.Add(Me.chkAlarmRadioPanicPulsesAux1)
        Me.grpP68E.Controls.Add(Me.chkAlarmRadioPanicTogglesAux1)
        Me.grpP68E.Controls.Add(Me.chkAlarmQuietChirps)
        Me.grpP68E.Controls.Add(Me.chkAlarm24HourZoneFireSiren)
        Me.grpP68E.Controls.Add(Me.chkAlarmArmUnsealWarning)
        Me.grpP68E.Controls.Add(Me.chkAlarm3k3Resistor)
        Me.grpP68E.Controls.Add(Me.chkAlarmZoneSplit)
        Me.grpP68E.Location = New System.Drawing.Point(16, 226)
        Me.grpP68E.Name = "grpP68E"
        Me.grpP68E.Size = New System.Drawing.Size(240, 190)
        Me.grpP68E.TabIndex = 5
        Me.grpP68E.TabStop = false
        Me.grpP68E.Text = "P68E:"
        '
        'chkAlarmRadioAuxTogglesAux1
        '
        Me.chkAlarmRadioAuxTogglesAux1.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmRadioAuxTogglesAux1.Enabled = false
        Me.chkAlarmRadioAuxTogglesAux1.Location = New System.Drawing.Point(10, 140)
        Me.chkAlarmRadioAuxTogglesAux1.Name = "chkAlarmRadioAuxTogglesAux1"
        Me.chkAlarmRadioAuxTogglesAux1.Size = New System.Drawing.Size(212, 16)
        Me.chkAlarmRadioAuxTogglesAux1.TabIndex = 6
        Me.chkAlarmRadioAuxTogglesAux1.Text = "P68E7E:"
        Me.chkAlarmRadioAuxTogglesAux1.UseVisualStyleBackColor = false
        '
        'chkAlarmRadioPanicPulsesAux1
        '
        Me.chkAlarmRadioPanicPulsesAux1.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmRadioPanicPulsesAux1.Enabled = false
        Me.chkAlarmRadioPanicPulsesAux1.Location = New System.Drawing.Point(10, 80)
        Me.chkAlarmRadioPanicPulsesAux1.Name = "chkAlarmRadioPanicPulsesAux1"
        Me.chkAlarmRadioPanicPulsesAux1.Size = New System.Drawing.Size(212, 16)
        Me.chkAlarmRadioPanicPulsesAux1.TabIndex = 3
        Me.chkAlarmRadioPanicPulsesAux1.Text = "P68E4E:"
        Me.chkAlarmRadioPanicPulsesAux1.UseVisualStyleBackColor = false
        '
        'chkAlarmRadioPanicTogglesAux1
        '
        Me.chkAlarmRadioPanicTogglesAux1.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmRadioPanicTogglesAux1.Enabled = false
        Me.chkAlarmRadioPanicTogglesAux1.Location = New System.Drawing.Point(10, 60)
        Me.chkAlarmRadioPanicTogglesAux1.Name = "chkAlarmRadioPanicTogglesAux1"
        Me.chkAlarmRadioPanicTogglesAux1.Size = New System.Drawing.Size(212, 16)
        Me.chkAlarmRadioPanicTogglesAux1.TabIndex = 2
        Me.chkAlarmRadioPanicTogglesAux1.Text = "P68E3E:"
        Me.chkAlarmRadioPanicTogglesAux1.UseVisualStyleBackColor = false
        '
        'chkAlarmQuietChirps
        '
        Me.chkAlarmQuietChirps.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmQuietChirps.Location = New System.Drawing.Point(10, 160)
        Me.chkAlarmQuietChirps.Name = "chkAlarmQuietChirps"
        Me.chkAlarmQuietChirps.Size = New System.Drawing.Size(212, 16)
        Me.chkAlarmQuietChirps.TabIndex = 7
        Me.chkAlarmQuietChirps.Text = "P68E8E: Quiet Chirps"
        Me.chkAlarmQuietChirps.UseVisualStyleBackColor = false
        '
        'chkAlarm24HourZoneFireSiren
        '
        Me.chkAlarm24HourZoneFireSiren.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarm24HourZoneFireSiren.Enabled = false
        Me.chkAlarm24HourZoneFireSiren.Location = New System.Drawing.Point(10, 120)
        Me.chkAlarm24HourZoneFireSiren.Name = "chkAlarm24HourZoneFireSiren"
        Me.chkAlarm24HourZoneFireSiren.Size = New System.Drawing.Size(212, 16)
        Me.chkAlarm24HourZoneFireSiren.TabIndex = 5
        Me.chkAlarm24HourZoneFireSiren.Text = "P68E6E:"
        Me.chkAlarm24HourZoneFireSiren.UseVisualStyleBackColor = false
        '
        'chkAlarmArmUnsealWarning
        '
        Me.chkAlarmArmUnsealWarning.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmArmUnsealWarning.Enabled = false
        Me.chkAlarmArmUnsealWarning.Location = New System.Drawing.Point(10, 100)
        Me.chkAlarmArmUnsealWarning.Name = "chkAlarmArmUnsealWarning"
        Me.chkAlarmArmUnsealWarning.Size = New System.Drawing.Size(212, 16)
        Me.chkAlarmArmUnsealWarning.TabIndex = 4
        Me.chkAlarmArmUnsealWarning.Text = "P68E5E:"
        Me.chkAlarmArmUnsealWarning.UseVisualStyleBackColor = false
        '
        'chkAlarm3k3Resistor
        '
        Me.chkAlarm3k3Resistor.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarm3k3Resistor.Location = New System.Drawing.Point(10, 40)
        Me.chkAlarm3k3Resistor.Name = "chkAlarm3k3Resistor"
        Me.chkAlarm3k3Resistor.Size = New System.Drawing.Size(212, 16)
        Me.chkAlarm3k3Resistor.TabIndex = 1
        Me.chkAlarm3k3Resistor.Text = "P68E2E: 3k3 Zone Resistor"
        Me.chkAlarm3k3Resistor.UseVisualStyleBackColor = false
        '
        'chkAlarmZoneSplit
        '
        Me.chkAlarmZoneSplit.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmZoneSplit.Enabled = false
        Me.chkAlarmZoneSplit.Location = New System.Drawing.Point(10, 20)
        Me.chkAlarmZoneSplit.Name = "chkAlarmZoneSplit"
        Me.chkAlarmZoneSplit.Size = New System.Drawing.Size(212, 16)
        Me.chkAlarmZoneSplit.TabIndex = 0
        Me.chkAlarmZoneSplit.Text = "P68E1E:"
        Me.chkAlarmZoneSplit.UseVisualStyleBackColor = false
        '
        'grpP69E
        '
        Me.grpP69E.Controls.Add(Me.chkAlarmMonitorArm4Button)
        Me.grpP69E.Controls.Add(Me.chkAlarmMonitorArmChirps)
        Me.grpP69E.Controls.Add(Me.chkAlarmDisableMainsFail)
        Me.grpP69E.Controls.Add(Me.chkAlarmRadioKeyMonitor)
        Me.grpP69E.Controls.Add(Me.chkAlarmArm6Beeps)
        Me.grpP69E.Controls.Add(Me.chkAlarmQuietMonitorSiren)
        Me.grpP69E.Controls.Add(Me.chkAlarmPulseArea2Output)
        Me.grpP69E.Controls.Add(Me.chkAlarmPulseArea1Output)
        Me.grpP69E.Location = New System.Drawing.Point(286, 226)
        Me.grpP69E.Name = "grpP69E"
        Me.grpP69E.Size = New System.Drawing.Size(240, 190)
        Me.grpP69E.TabIndex = 6
        Me.grpP69E.TabStop = false
        Me.grpP69E.Text = "P69E:"
        '
        'chkAlarmMonitorArm4Button
        '
        Me.chkAlarmMonitorArm4Button.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmMonitorArm4Button.Location = New System.Drawing.Point(10, 160)
        Me.chkAlarmMonitorArm4Button.Name = "chkAlarmMonitorArm4Button"
        Me.chkAlarmMonitorArm4Button.Size = New System.Drawing.Size(212, 16)
        Me.chkAlarmMonitorArm4Button.TabIndex = 7
        Me.chkAlarmMonitorArm4Button.Text = "P69E8E: Home Arm with 4th Button"
        Me.chkAlarmMonitorArm4Button.UseVisualStyleBackColor = false
        '
        'chkAlarmMonitorArmChirps
        '
        Me.chkAlarmMonitorArmChirps.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmMonitorArmChirps.Location = New System.Drawing.Point(10, 140)
        Me.chkAlarmMonitorArmChirps.Name = "chkAlarmMonitorArmChirps"
        Me.chkAlarmMonitorArmChirps.Size = New System.Drawing.Size(212, 16)
        Me.chkAlarmMonitorArmChirps.TabIndex = 6
        Me.chkAlarmMonitorArmChirps.Text = "P69E7E: Home Arm Chirps"
        Me.chkAlarmMonitorArmChirps.UseVisualStyleBackColor = false
        '
        'chkAlarmDisableMainsFail
        '
        Me.chkAlarmDisableMainsFail.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmDisableMainsFail.Location = New System.Drawing.Point(10, 120)
        Me.chkAlarmDisableMainsFail.Name = "chkAlarmDisableMainsFail"
        Me.chkAlarmDisableMainsFail.Size = New System.Drawing.Size(212, 16)
        Me.chkAlarmDisableMainsFail.TabIndex = 5
        Me.chkAlarmDisableMainsFail.Text = "P69E6E: Disable Mains Fail Alarm"
        Me.chkAlarmDisableMainsFail.UseVisualStyleBackColor = false
        '
        'chkAlarmRadioKeyMonitor
        '
        Me.chkAlarmRadioKeyMonitor.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmRadioKeyMonitor.Location = New System.Drawing.Point(10, 100)
        Me.chkAlarmRadioKeyMonitor.Name = "chkAlarmRadioKeyMonitor"
        Me.chkAlarmRadioKeyMonitor.Size = New System.Drawing.Size(212, 16)
        Me.chkAlarmRadioKeyMonitor.TabIndex = 4
        Me.chkAlarmRadioKeyMonitor.Text = "P69E5E: Radio Key Monitor"
        Me.chkAlarmRadioKeyMonitor.UseVisualStyleBackColor = false
        '
        'chkAlarmArm6Beeps
        '
        Me.chkAlarmArm6Beeps.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmArm6Beeps.Enabled = false
        Me.chkAlarmArm6Beeps.Location = New System.Drawing.Point(10, 80)
        Me.chkAlarmArm6Beeps.Name = "chkAlarmArm6Beeps"
        Me.chkAlarmArm6Beeps.Size = New System.Drawing.Size(212, 16)
        Me.chkAlarmArm6Beeps.TabIndex = 3
        Me.chkAlarmArm6Beeps.Text = "P69E4E:"
        Me.chkAlarmArm6Beeps.UseVisualStyleBackColor = false
        '
        'chkAlarmQuietMonitorSiren
        '
        Me.chkAlarmQuietMonitorSiren.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmQuietMonitorSiren.Location = New System.Drawing.Point(10, 60)
        Me.chkAlarmQuietMonitorSiren.Name = "chkAlarmQuietMonitorSiren"
        Me.chkAlarmQuietMonitorSiren.Size = New System.Drawing.Size(212, 16)
        Me.chkAlarmQuietMonitorSiren.TabIndex = 2
        Me.chkAlarmQuietMonitorSiren.Text = "P69E3E: Quiet Home Siren"
        Me.chkAlarmQuietMonitorSiren.UseVisualStyleBackColor = false
        '
        'chkAlarmPulseArea2Output
        '
        Me.chkAlarmPulseArea2Output.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmPulseArea2Output.Location = New System.Drawing.Point(10, 40)
        Me.chkAlarmPulseArea2Output.Name = "chkAlarmPulseArea2Output"
        Me.chkAlarmPulseArea2Output.Size = New System.Drawing.Size(212, 16)
        Me.chkAlarmPulseArea2Output.TabIndex = 1
        Me.chkAlarmPulseArea2Output.Text = "P69E2E: Pulse Area 2 Output"
        Me.chkAlarmPulseArea2Output.UseVisualStyleBackColor = false
        '
        'chkAlarmPulseArea1Output
        '
        Me.chkAlarmPulseArea1Output.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlarmPulseArea1Output.Location = New System.Drawing.Point(10, 20)
        Me.chkAlarmPulseArea1Output.Name = "chkAlarmPulseArea1Output"
        Me.chkAlarmPulseArea1Output.Size = New System.Drawing.Size(212, 16)
        Me.chkAlarmPulseArea1Output.TabIndex = 0
        Me.chkAlarmPulseArea1Output.Text = "P69E1E: Pulse Area 1 Output"
        Me.chkAlarmPulseArea1Output.UseVisualStyleBackColor = false
        '
        'grpAux2Output
        '
        Me.grpAux2Output.Controls.Add(Me.radP66E8E)
        Me.grpAux2Output.Controls.Add(Me.radP66E7E)
        Me.grpAux2Output.Controls.Add(Me.radAux2FailToCommunicate)
        Me.grpAux2Output.Controls.Add(Me.radAux2LineFail)
        Me.grpAux2Output.Controls.Add(Me.radAux2RadioPanicButtonPulse)
        Me.grpAux2Output.Controls.Add(Me.radAux2RadioPanicButtonToggle)
        Me.grpAux2Output.Controls.Add(Me.radAux2Area2Armed)
        Me.grpAux2Output.Controls.Add(Me.radAux2ZoneAlarm)
        Me.grpAux2Output.Location = New System.Drawing.Point(286, 16)
        Me.grpAux2Output.Name = "grpAux2Output"
        Me.grpAux2Output.Size = New System.Drawing.Size(240, 190)
        Me.grpAux2Output.TabIndex = 4
        Me.grpAux2Output.TabStop = false
        Me.grpAux2Output.Text = "P66E: Aux 2 Output"
        '
        'radP66E8E
        '
        Me.radP66E8E.BackColor = System.Drawing.SystemColors.Control
        Me.radP66E8E.Enabled = false
        Me.radP66E8E.Location = New System.Drawing.Point(8, 160)
        Me.radP66E8E.Name = "radP66E8E"
        Me.radP66E8E.Size = New System.Drawing.Size(214, 16)
        Me.radP66E8E.TabIndex = 23
        Me.radP66E8E.TabStop = true
        Me.radP66E8E.Text = "P66E8E:"
        Me.radP66E8E.UseVisualStyleBackColor = false
        '
        'radP66E7E
        '
        Me.radP66E7E.BackColor = System.Drawing.SystemColors.Control
        Me.radP66E7E.Enabled = false
        Me.radP66E7E.Location = New System.Drawing.Point(8, 140)
        Me.radP66E7E.Name = "radP66E7E"
        Me.radP66E7E.Size = New System.Drawing.Size(214, 16)
        Me.radP66E7E.TabIndex = 22
        Me.radP66E7E.TabStop = true
        Me.radP66E7E.Text = "P66E7E:"
        Me.radP66E7E.UseVisualStyleBackColor = false
        '
        'radAux2FailToCommunicate
        '
        Me.radAux2FailToCommunicate.BackColor = System.Drawing.SystemColors.Control
        Me.radAux2FailToCommunicate.Location = New System.Drawing.Point(8, 120)
        Me.radAux2FailToCommunicate.Name = "radAux2FailToCommunicate"
        Me.radAux2FailToCommunicate.Size = New System.Drawing.Size(214, 16)
        Me.radAux2FailToCommunicate.TabIndex = 21
        Me.radAux2FailToCommunicate.TabStop = true
        Me.radAux2FailToCommunicate.Text = "P66E6E: Fail to Communicate"
        Me.radAux2FailToCommunicate.UseVisualStyleBackColor = false
        '
        'radAux2LineFail
        '
        Me.radAux2LineFail.BackColor = System.Drawing.SystemColors.Control
        Me.radAux2LineFail.Location = New System.Drawing.Point(8, 100)
        Me.radAux2LineFail.Name = "radAux2LineFail"
        Me.radAux2LineFail.Size = New System.Drawing.Size(214, 16)
        Me.radAux2LineFail.TabIndex = 20
        Me.radAux2LineFail.TabStop = true
        Me.radAux2LineFail.Text = "P66E5E: Line Fail"
        Me.radAux2LineFail.UseVisualStyleBackColor = false
        '
        'radAux2RadioPanicButtonPulse
        '
        Me.radAux2RadioPanicButtonPulse.BackColor = System.Drawing.SystemColors.Control
        Me.radAux2RadioPanicButtonPulse.Location = New System.Drawing.Point(8, 80)
        Me.radAux2RadioPanicButtonPulse.Name = "radAux2RadioPanicButtonPulse"
        Me.radAux2RadioPanicButtonPulse.Size = New System.Drawing.Size(214, 16)
        Me.radAux2RadioPanicButtonPulse.TabIndex = 19
        Me.radAux2RadioPanicButtonPulse.TabStop = true
        Me.radAux2RadioPanicButtonPulse.Text = "P66E4E: Radio Panic Button Pulse"
        Me.radAux2RadioPanicButtonPulse.UseVisualStyleBackColor = false
        '
        'radAux2RadioPanicButtonToggle
        '
        Me.radAux2RadioPanicButtonToggle.BackColor = System.Drawing.SystemColors.Control
        Me.radAux2RadioPanicButtonToggle.Location = New System.Drawing.Point(8, 60)
        Me.radAux2RadioPanicButtonToggle.Name = "radAux2RadioPanicButtonToggle"
        Me.radAux2RadioPanicButtonToggle.Size = New System.Drawing.Size(214, 16)
        Me.radAux2RadioPanicButtonToggle.TabIndex = 18
        Me.radAux2RadioPanicButtonToggle.TabStop = true
        Me.radAux2RadioPanicButtonToggle.Text = "P66E3E: Radio Panic Button Toggle"
        Me.radAux2RadioPanicButtonToggle.UseVisualStyleBackColor = false
        '
        'radAux2Area2Armed
        '
        Me.radAux2Area2Armed.BackColor = System.Drawing.SystemColors.Control
        Me.radAux2Area2Armed.Location = New System.Drawing.Point(8, 40)
        Me.radAux2Area2Armed.Name = "radAux2Area2Armed"
        Me.radAux2Area2Armed.Size = New System.Drawing.Size(214, 16)
        Me.radAux2Area2Armed.TabIndex = 17
        Me.radAux2Area2Armed.TabStop = true
        Me.radAux2Area2Armed.Text = "P66E2E: Area 2 Armed"
        Me.radAux2Area2Armed.UseVisualStyleBackColor = false
        '
        'radAux2ZoneAlarm
        '
        Me.radAux2ZoneAlarm.BackColor = System.Drawing.SystemColors.Control
        Me.radAux2ZoneAlarm.Location = New System.Drawing.Point(8, 20)
        Me.radAux2ZoneAlarm.Name = "radAux2ZoneAlarm"
        Me.radAux2ZoneAlarm.Size = New System.Drawing.Size(214, 16)
        Me.radAux2ZoneAlarm.TabIndex = 16
        Me.radAux2ZoneAlarm.TabStop = true
        Me.radAux2ZoneAlarm.Text = "P66E1E: Zone Alarm"
        Me.radAux2ZoneAlarm.UseVisualStyleBackColor = false
        '
        'grpAux1Output
        '
        Me.grpAux1Output.Controls.Add(Me.radP65E8E)
        Me.grpAux1Output.Controls.Add(Me.radP65E7E)
        Me.grpAux1Output.Controls.Add(Me.radP65E6E)
        Me.grpAux1Output.Controls.Add(Me.radP65E5E)
        Me.grpAux1Output.Controls.Add(Me.radAux1RadioAuxButtonPulse)
        Me.grpAux1Output.Controls.Add(Me.radAux1RadioAuxButtonToggle)
        Me.grpAux1Output.Controls.Add(Me.radAux1Area1Armed)
        Me.grpAux1Output.Controls.Add(Me.radAux1SmokeDetectorOutput)
        Me.grpAux1Output.Location = New System.Drawing.Point(16, 16)
        Me.grpAux1Output.Name = "grpAux1Output"
        Me.grpAux1Output.Size = New System.Drawing.Size(240, 190)
        Me.grpAux1Output.TabIndex = 7
        Me.grpAux1Output.TabStop = false
        Me.grpAux1Output.Text = "P65E: Aux 1 Output"
        '
        'radP65E8E
        '
        Me.radP65E8E.BackColor = System.Drawing.SystemColors.Control
        Me.radP65E8E.Enabled = false
        Me.radP65E8E.Location = New System.Drawing.Point(10, 160)
        Me.radP65E8E.Name = "radP65E8E"
        Me.radP65E8E.Size = New System.Drawing.Size(214, 16)
        Me.radP65E8E.TabIndex = 15
        Me.radP65E8E.TabStop = true
        Me.radP65E8E.Text = "P65E8E:"
        Me.radP65E8E.UseVisualStyleBackColor = false
        '
        'radP65E7E
        '
        Me.radP65E7E.BackColor = System.Drawing.SystemColors.Control
        Me.radP65E7E.Enabled = false
        Me.radP65E7E.Location = New System.Drawing.Point(10, 140)
        Me.radP65E7E.Name = "radP65E7E"
        Me.radP65E7E.Size = New System.Drawing.Size(214, 16)
        Me.radP65E7E.TabIndex = 14
        Me.radP65E7E.TabStop = true
        Me.radP65E7E.Text = "P65E7E:"
        Me.radP65E7E.UseVisualStyleBackColor = false
        '
        'radP65E6E
        '
        Me.radP65E6E.BackColor = System.Drawing.SystemColors.Control
        Me.radP65E6E.Enabled = false
        Me.radP65E6E.Location = New System.Drawing.Point(10, 120)
        Me.radP65E6E.Name = "radP65E6E"
        Me.radP65E6E.Size = New System.Drawing.Size(214, 16)
        Me.radP65E6E.TabIndex = 13
        Me.radP65E6E.TabStop = true
        Me.radP65E6E.Text = "P65E6E:"
        Me.radP65E6E.UseVisualStyleBackColor = false
        '
        'radP65E5E
        '
        Me.radP65E5E.BackColor = System.Drawing.SystemColors.Control
        Me.radP65E5E.Enabled = false
        Me.radP65E5E.Location = New System.Drawing.Point(10, 100)
        Me.radP65E5E.Name = "radP65E5E"
        Me.radP65E5E.Size = New System.Drawing.Size(214, 16)
        Me.radP65E5E.TabIndex = 12
        Me.radP65E5E.TabStop = true
        Me.radP65E5E.Text = "P65E5E:"
        Me.radP65E5E.UseVisualStyleBackColor = false
        '
        'radAux1RadioAuxButtonPulse
        '
        Me.radAux1RadioAuxButtonPulse.BackColor = System.Drawing.SystemColors.Control
        Me.radAux1RadioAuxButtonPulse.Location = New System.Drawing.Point(10, 80)
        Me.radAux1RadioAuxButtonPulse.Name = "radAux1RadioAuxButtonPulse"
        Me.radAux1RadioAuxButtonPulse.Size = New System.Drawing.Size(214, 16)
        Me.radAux1RadioAuxButtonPulse.TabIndex = 11
        Me.radAux1RadioAuxButtonPulse.TabStop = true
        Me.radAux1RadioAuxButtonPulse.Text = "P65E4E: Radio Aux Button Pulse"
        Me.radAux1RadioAuxButtonPulse.UseVisualStyleBackColor = false
        '
        'radAux1RadioAuxButtonToggle
        '
        Me.radAux1RadioAuxButtonToggle.BackColor = System.Drawing.SystemColors.Control
        Me.radAux1RadioAuxButtonToggle.Location = New System.Drawing.Point(10, 60)
        Me.radAux1RadioAuxButtonToggle.Name = "radAux1RadioAuxButtonToggle"
        Me.radAux1RadioAuxButtonToggle.Size = New System.Drawing.Size(214, 16)
        Me.radAux1RadioAuxButtonToggle.TabIndex = 10
        Me.radAux1RadioAuxButtonToggle.TabStop = true
        Me.radAux1RadioAuxButtonToggle.Text = "P65E3E: Radio Aux Button Toggle"
        Me.radAux1RadioAuxButtonToggle.UseVisualStyleBackColor = false
        '
        'radAux1Area1Armed
        '
        Me.radAux1Area1Armed.BackColor = System.Drawing.SystemColors.Control
        Me.radAux1Area1Armed.Location = New System.Drawing.Point(10, 40)
        Me.radAux1Area1Armed.Name = "radAux1Area1Armed"
        Me.radAux1Area1Armed.Size = New System.Drawing.Size(214, 16)
        Me.radAux1Area1Armed.TabIndex = 9
        Me.radAux1Area1Armed.TabStop = true
        Me.radAux1Area1Armed.Text = "P65E2E: Area 1 Armed"
        Me.radAux1Area1Armed.UseVisualStyleBackColor = false
        '
        'radAux1SmokeDetectorOutput
        '
        Me.radAux1SmokeDetectorOutput.BackColor = System.Drawing.SystemColors.Control
        Me.radAux1SmokeDetectorOutput.Location = New System.Drawing.Point(10, 20)
        Me.radAux1SmokeDetectorOutput.Name = "radAux1SmokeDetectorOutput"
        Me.radAux1SmokeDetectorOutput.Size = New System.Drawing.Size(214, 16)
        Me.radAux1SmokeDetectorOutput.TabIndex = 8
        Me.radAux1SmokeDetectorOutput.TabStop = true
        Me.radAux1SmokeDetectorOutput.Text = "P65E1E: Smoke Detector Output"
        Me.radAux1SmokeDetectorOutput.UseVisualStyleBackColor = false
        '
        'cboAlarmEOLResistor
        '
        Me.cboAlarmEOLResistor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAlarmEOLResistor.Location = New System.Drawing.Point(686, 34)
        Me.cboAlarmEOLResistor.Name = "cboAlarmEOLResistor"
        Me.cboAlarmEOLResistor.Size = New System.Drawing.Size(60, 21)
        Me.cboAlarmEOLResistor.TabIndex = 19
        '
        'lblAlarmEOLResistor
        '
        Me.lblAlarmEOLResistor.BackColor = System.Drawing.SystemColors.Control
        Me.lblAlarmEOLResistor.Location = New System.Drawing.Point(549, 34)
        Me.lblAlarmEOLResistor.Name = "lblAlarmEOLResistor"
        Me.lblAlarmEOLResistor.Size = New System.Drawing.Size(131, 20)
        Me.lblAlarmEOLResistor.TabIndex = 18
        Me.lblAlarmEOLResistor.Text = "P129E: EOL Resistor"
        Me.lblAlarmEOLResistor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pageEco8Options2
        '
        Me.AutoScroll = true
        Me.Controls.Add(Me.cboAlarmEOLResistor)
        Me.Controls.Add(Me.lblAlarmEOLResistor)
        Me.Controls.Add(Me.grpP68E)
        Me.Controls.Add(Me.grpP69E)
        Me.Controls.Add(Me.grpAux2Output)
        Me.Controls.Add(Me.grpAux1Output)
        Me.Name = "pageEco8Options2"
        Me.Size = New System.Drawing.Size(786, 460)
        Me.grpP68E.ResumeLayout(false)
        Me.grpP69E.ResumeLayout(false)
        Me.grpAux2Output.ResumeLayout(false)
        Me.grpAux1Output.ResumeLayout(false)
        Me.ResumeLayout(false)

End Sub
End Class
