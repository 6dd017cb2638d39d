<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pageD8_D16Options2
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pageD8_D16Options2))
        Me.grpP68E = New System.Windows.Forms.GroupBox()
        Me.chkAlarmRadioAuxTogglesAux1 = New System.Windows.Forms.CheckBox()
        Me.chkAlarmRadioPanicPulsesAux1 = New System.Windows.Forms.CheckBox()
        Me.chkAlarmRadioP68E3E = New System.Windows.Forms.CheckBox()
        Me.chkAlarmQuietChirps = New System.Windows.Forms.CheckBox()
        Me.chkAlarm24HourZoneFireSiren = New System.Windows.Forms.CheckBox()
        Me.chkAlarmArmUnsealWarning = New System.Windows.Forms.CheckBox()
        Me.chkAlarm3k3Resistor = New System.Windows.Forms.CheckBox()
        Me.chkAlarmZoneSplit = New System.Windows.Forms.CheckBox()
        Me.grpP69E = New System.Windows.Forms.GroupBox()
        Me.chkP69E8E = New System.Windows.Forms.CheckBox()
        Me.chkP69E7E = New System.Windows.Forms.CheckBox()
        Me.chkAlarmDisableMainsFail = New System.Windows.Forms.CheckBox()
        Me.chkAlarmRadioKeyMonitor = New System.Windows.Forms.CheckBox()
        Me.chkAlarmArm6Beeps = New System.Windows.Forms.CheckBox()
        Me.chkAlarmQuietMonitorSiren = New System.Windows.Forms.CheckBox()
        Me.chkAlarmPulseArea2Output = New System.Windows.Forms.CheckBox()
        Me.chkAlarmPulseArea1Output = New System.Windows.Forms.CheckBox()
        Me.cboAlarmSupervisoryRate = New System.Windows.Forms.ComboBox()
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
        Me.grpOutputExpander = New System.Windows.Forms.GroupBox()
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
        Me.cboOptionsEOLResistor = New System.Windows.Forms.ComboBox()
        Me.lblOptionsEOLResistor = New System.Windows.Forms.Label()
        Me.grpP68E.SuspendLayout()
        Me.grpP69E.SuspendLayout()
        Me.grpSupervision.SuspendLayout()
        Me.grpOutputExpander.SuspendLayout()
        Me.grpP120E.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpP68E
        '
        Me.grpP68E.Controls.Add(Me.chkAlarmRadioAuxTogglesAux1)
        Me.grpP68E.Controls.Add(Me.chkAlarmRadioPanicPulsesAux1)
        Me.grpP68E.Controls.Add(Me.chkAlarmRadioP68E3E)
        Me.grpP68E.Controls.Add(Me.chkAlarmQuietChirps)
        Me.grpP68E.Controls.Add(Me.chkAlarm24HourZoneFireSiren)
        Me.grpP68E.Controls.Add(Me.chkAlarmArmUnsealWarning)
        Me.grpP68E.Controls.Add(Me.chkAlarm3k3Resistor)
        Me.grpP68E.Controls.Add(Me.chkAlarmZoneSplit)
        resources.ApplyResources(Me.grpP68E, "grpP68E")
        Me.grpP68E.Name = "grpP68E"
        Me.grpP68E.TabStop = False
        '
        'chkAlarmRadioAuxTogglesAux1
        '
        Me.chkAlarmRadioAuxTogglesAux1.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAlarmRadioAuxTogglesAux1, "chkAlarmRadioAuxTogglesAux1")
        Me.chkAlarmRadioAuxTogglesAux1.Name = "chkAlarmRadioAuxTogglesAux1"
        Me.chkAlarmRadioAuxTogglesAux1.UseVisualStyleBackColor = False
        '
        'chkAlarmRadioPanicPulsesAux1
        '
        Me.chkAlarmRadioPanicPulsesAux1.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAlarmRadioPanicPulsesAux1, "chkAlarmRadioPanicPulsesAux1")
        Me.chkAlarmRadioPanicPulsesAux1.Name = "chkAlarmRadioPanicPulsesAux1"
        Me.chkAlarmRadioPanicPulsesAux1.UseVisualStyleBackColor = False
        '
        'chkAlarmRadioP68E3E
        '
        Me.chkAlarmRadioP68E3E.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAlarmRadioP68E3E, "chkAlarmRadioP68E3E")
        Me.chkAlarmRadioP68E3E.Name = "chkAlarmRadioP68E3E"
        Me.chkAlarmRadioP68E3E.UseVisualStyleBackColor = False
        '
        'chkAlarmQuietChirps
        '
        Me.chkAlarmQuietChirps.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAlarmQuietChirps, "chkAlarmQuietChirps")
        Me.chkAlarmQuietChirps.Name = "chkAlarmQuietChirps"
        Me.chkAlarmQuietChirps.UseVisualStyleBackColor = False
        '
        'chkAlarm24HourZoneFireSiren
        '
        Me.chkAlarm24HourZoneFireSiren.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAlarm24HourZoneFireSiren, "chkAlarm24HourZoneFireSiren")
        Me.chkAlarm24HourZoneFireSiren.Name = "chkAlarm24HourZoneFireSiren"
        Me.chkAlarm24HourZoneFireSiren.UseVisualStyleBackColor = False
        '
        'chkAlarmArmUnsealWarning
        '
        Me.chkAlarmArmUnsealWarning.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAlarmArmUnsealWarning, "chkAlarmArmUnsealWarning")
        Me.chkAlarmArmUnsealWarning.Name = "chkAlarmArmUnsealWarning"
        Me.chkAlarmArmUnsealWarning.UseVisualStyleBackColor = False
        '
        'chkAlarm3k3Resistor
        '
        Me.chkAlarm3k3Resistor.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAlarm3k3Resistor, "chkAlarm3k3Resistor")
        Me.chkAlarm3k3Resistor.Name = "chkAlarm3k3Resistor"
        Me.chkAlarm3k3Resistor.UseVisualStyleBackColor = False
        '
        'chkAlarmZoneSplit
        '
        Me.chkAlarmZoneSplit.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAlarmZoneSplit, "chkAlarmZoneSplit")
        Me.chkAlarmZoneSplit.Name = "chkAlarmZoneSplit"
        Me.chkAlarmZoneSplit.UseVisualStyleBackColor = False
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
        Me.grpP69E.Controls.Add(Me.chkAlarmPulseArea1Output)
        resources.ApplyResources(Me.grpP69E, "grpP69E")
        Me.grpP69E.Name = "grpP69E"
        Me.grpP69E.TabStop = False
        '
        'chkP69E8E
        '
        Me.chkP69E8E.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkP69E8E, "chkP69E8E")
        Me.chkP69E8E.Name = "chkP69E8E"
        Me.chkP69E8E.UseVisualStyleBackColor = False
        '
        'chkP69E7E
        '
        Me.chkP69E7E.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkP69E7E, "chkP69E7E")
        Me.chkP69E7E.Name = "chkP69E7E"
        Me.chkP69E7E.UseVisualStyleBackColor = False
        '
        'chkAlarmDisableMainsFail
        '
        Me.chkAlarmDisableMainsFail.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAlarmDisableMainsFail, "chkAlarmDisableMainsFail")
        Me.chkAlarmDisableMainsFail.Name = "chkAlarmDisableMainsFail"
        Me.chkAlarmDisableMainsFail.UseVisualStyleBackColor = False
        '
        'chkAlarmRadioKeyMonitor
        '
        Me.chkAlarmRadioKeyMonitor.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAlarmRadioKeyMonitor, "chkAlarmRadioKeyMonitor")
        Me.chkAlarmRadioKeyMonitor.Name = "chkAlarmRadioKeyMonitor"
        Me.chkAlarmRadioKeyMonitor.UseVisualStyleBackColor = False
        '
        'chkAlarmArm6Beeps
        '
        Me.chkAlarmArm6Beeps.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAlarmArm6Beeps, "chkAlarmArm6Beeps")
        Me.chkAlarmArm6Beeps.Name = "chkAlarmArm6Beeps"
        Me.chkAlarmArm6Beeps.UseVisualStyleBackColor = False
        '
        'chkAlarmQuietMonitorSiren
        '
        Me.chkAlarmQuietMonitorSiren.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAlarmQuietMonitorSiren, "chkAlarmQuietMonitorSiren")
        Me.chkAlarmQuietMonitorSiren.Name = "chkAlarmQuietMonitorSiren"
        Me.chkAlarmQuietMonitorSiren.UseVisualStyleBackColor = False
        '
        'chkAlarmPulseArea2Output
        '
        Me.chkAlarmPulseArea2Output.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAlarmPulseArea2Output, "chkAlarmPulseArea2Output")
        Me.chkAlarmPulseArea2Output.Name = "chkAlarmPulseArea2Output"
        Me.chkAlarmPulseArea2Output.UseVisualStyleBackColor = False
        '
        'chkAlarmPulseArea1Output
        '
        Me.chkAlarmPulseArea1Output.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAlarmPulseArea1Output, "chkAlarmPulseArea1Output")
        Me.chkAlarmPulseArea1Output.Name = "chkAlarmPulseArea1Output"
        Me.chkAlarmPulseArea1Output.UseVisualStyleBackColor = False
        '
        'cboAlarmSupervisoryRate
        '
        Me.cboAlarmSupervisoryRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboAlarmSupervisoryRate, "cboAlarmSupervisoryRate")
        Me.cboAlarmSupervisoryRate.Name = "cboAlarmSupervisoryRate"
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
        Me.chkAlarmSupervisionAux2.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAlarmSupervisionAux2, "chkAlarmSupervisionAux2")
        Me.chkAlarmSupervisionAux2.Name = "chkAlarmSupervisionAux2"
        Me.chkAlarmSupervisionAux2.UseVisualStyleBackColor = False
        '
        'chkAlarmSupervisionP66E5E
        '
        Me.chkAlarmSupervisionP66E5E.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAlarmSupervisionP66E5E, "chkAlarmSupervisionP66E5E")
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
        Me.chkAlarmSupervisionReset.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAlarmSupervisionReset, "chkAlarmSupervisionReset")
        Me.chkAlarmSupervisionReset.Name = "chkAlarmSupervisionReset"
        Me.chkAlarmSupervisionReset.UseVisualStyleBackColor = False
        '
        'chkAlarmSupervisionSiren
        '
        Me.chkAlarmSupervisionSiren.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAlarmSupervisionSiren, "chkAlarmSupervisionSiren")
        Me.chkAlarmSupervisionSiren.Name = "chkAlarmSupervisionSiren"
        Me.chkAlarmSupervisionSiren.UseVisualStyleBackColor = False
        '
        'chkAlarmSupervisionSonalert
        '
        Me.chkAlarmSupervisionSonalert.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAlarmSupervisionSonalert, "chkAlarmSupervisionSonalert")
        Me.chkAlarmSupervisionSonalert.Name = "chkAlarmSupervisionSonalert"
        Me.chkAlarmSupervisionSonalert.UseVisualStyleBackColor = False
        '
        'chkAlarmSupervisionStrobe
        '
        Me.chkAlarmSupervisionStrobe.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAlarmSupervisionStrobe, "chkAlarmSupervisionStrobe")
        Me.chkAlarmSupervisionStrobe.Name = "chkAlarmSupervisionStrobe"
        Me.chkAlarmSupervisionStrobe.UseVisualStyleBackColor = False
        '
        'grpOutputExpander
        '
        Me.grpOutputExpander.Controls.Add(Me.chkAlarmExcludeXpander)
        Me.grpOutputExpander.Controls.Add(Me.chkAlarmDayXpander)
        Me.grpOutputExpander.Controls.Add(Me.chkAlarmAlternateFormat)
        Me.grpOutputExpander.Controls.Add(Me.chkAlarmOutputExpansion)
        resources.ApplyResources(Me.grpOutputExpander, "grpOutputExpander")
        Me.grpOutputExpander.Name = "grpOutputExpander"
        Me.grpOutputExpander.TabStop = False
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
        Me.chkAlarmKeyswitchArea2DisarmAllowed.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAlarmKeyswitchArea2DisarmAllowed, "chkAlarmKeyswitchArea2DisarmAllowed")
        Me.chkAlarmKeyswitchArea2DisarmAllowed.Name = "chkAlarmKeyswitchArea2DisarmAllowed"
        Me.chkAlarmKeyswitchArea2DisarmAllowed.UseVisualStyleBackColor = False
        '
        'chkAlarmSlowEntryTimer1
        '
        Me.chkAlarmSlowEntryTimer1.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAlarmSlowEntryTimer1, "chkAlarmSlowEntryTimer1")
        Me.chkAlarmSlowEntryTimer1.Name = "chkAlarmSlowEntryTimer1"
        Me.chkAlarmSlowEntryTimer1.UseVisualStyleBackColor = False
        '
        'chkAlarmSmartBeep
        '
        Me.chkAlarmSmartBeep.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAlarmSmartBeep, "chkAlarmSmartBeep")
        Me.chkAlarmSmartBeep.Name = "chkAlarmSmartBeep"
        Me.chkAlarmSmartBeep.UseVisualStyleBackColor = False
        '
        'chkAlarmKeyswitchDisarmOnly
        '
        Me.chkAlarmKeyswitchDisarmOnly.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAlarmKeyswitchDisarmOnly, "chkAlarmKeyswitchDisarmOnly")
        Me.chkAlarmKeyswitchDisarmOnly.Name = "chkAlarmKeyswitchDisarmOnly"
        Me.chkAlarmKeyswitchDisarmOnly.UseVisualStyleBackColor = False
        '
        'chkAlarmKeyswitchArmOnly
        '
        Me.chkAlarmKeyswitchArmOnly.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAlarmKeyswitchArmOnly, "chkAlarmKeyswitchArmOnly")
        Me.chkAlarmKeyswitchArmOnly.Name = "chkAlarmKeyswitchArmOnly"
        Me.chkAlarmKeyswitchArmOnly.UseVisualStyleBackColor = False
        '
        'chkAlarmKeyswitchLatched
        '
        Me.chkAlarmKeyswitchLatched.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAlarmKeyswitchLatched, "chkAlarmKeyswitchLatched")
        Me.chkAlarmKeyswitchLatched.Name = "chkAlarmKeyswitchLatched"
        Me.chkAlarmKeyswitchLatched.UseVisualStyleBackColor = False
        '
        'chkAlarmMonitorArmChirps
        '
        Me.chkAlarmMonitorArmChirps.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAlarmMonitorArmChirps, "chkAlarmMonitorArmChirps")
        Me.chkAlarmMonitorArmChirps.Name = "chkAlarmMonitorArmChirps"
        Me.chkAlarmMonitorArmChirps.UseVisualStyleBackColor = False
        '
        'chkAlarmMonitor4ButtonKey
        '
        Me.chkAlarmMonitor4ButtonKey.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAlarmMonitor4ButtonKey, "chkAlarmMonitor4ButtonKey")
        Me.chkAlarmMonitor4ButtonKey.Name = "chkAlarmMonitor4ButtonKey"
        Me.chkAlarmMonitor4ButtonKey.UseVisualStyleBackColor = False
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
        'pageD8_D16Options2
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.cboOptionsEOLResistor)
        Me.Controls.Add(Me.lblOptionsEOLResistor)
        Me.Controls.Add(Me.grpP68E)
        Me.Controls.Add(Me.grpP69E)
        Me.Controls.Add(Me.grpSupervision)
        Me.Controls.Add(Me.grpOutputExpander)
        Me.Controls.Add(Me.grpP120E)
        Me.Name = "pageD8_D16Options2"
        Me.grpP68E.ResumeLayout(False)
        Me.grpP69E.ResumeLayout(False)
        Me.grpSupervision.ResumeLayout(False)
        Me.grpSupervision.PerformLayout()
        Me.grpOutputExpander.ResumeLayout(False)
        Me.grpOutputExpander.PerformLayout()
        Me.grpP120E.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpP68E As System.Windows.Forms.GroupBox
    Friend WithEvents chkAlarmQuietChirps As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarm24HourZoneFireSiren As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmArmUnsealWarning As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarm3k3Resistor As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmZoneSplit As System.Windows.Forms.CheckBox
    Friend WithEvents grpP69E As System.Windows.Forms.GroupBox
    Friend WithEvents chkAlarmDisableMainsFail As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmRadioKeyMonitor As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmArm6Beeps As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmQuietMonitorSiren As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmPulseArea2Output As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmPulseArea1Output As System.Windows.Forms.CheckBox
    Friend WithEvents cboAlarmSupervisoryRate As System.Windows.Forms.ComboBox
    Friend WithEvents grpSupervision As System.Windows.Forms.GroupBox
    Friend WithEvents chkAlarmSupervisionReset As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmSupervisionSiren As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmSupervisionSonalert As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmSupervisionStrobe As System.Windows.Forms.CheckBox
    Friend WithEvents grpOutputExpander As System.Windows.Forms.GroupBox
    Friend WithEvents chkAlarmExcludeXpander As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmDayXpander As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmAlternateFormat As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmOutputExpansion As System.Windows.Forms.CheckBox
    Friend WithEvents grpP120E As System.Windows.Forms.GroupBox
    Friend WithEvents chkAlarmKeyswitchLatched As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmMonitorArmChirps As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmMonitor4ButtonKey As System.Windows.Forms.CheckBox
    Friend WithEvents lblAlarmSupervisoryRate As System.Windows.Forms.Label
    Friend WithEvents txtAlarmSupervisoryTime As System.Windows.Forms.TextBox
    Friend WithEvents lblAlarmSupervisoryTime As System.Windows.Forms.Label
    Friend WithEvents chkAlarmSupervisionAux2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmRadioAuxTogglesAux1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmRadioPanicPulsesAux1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmRadioP68E3E As System.Windows.Forms.CheckBox
    Friend WithEvents chkP69E8E As System.Windows.Forms.CheckBox
    Friend WithEvents chkP69E7E As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmKeyswitchDisarmOnly As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmKeyswitchArmOnly As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmSmartBeep As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmKeyswitchArea2DisarmAllowed As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmSlowEntryTimer1 As System.Windows.Forms.CheckBox
    Friend WithEvents cboOptionsEOLResistor As System.Windows.Forms.ComboBox
    Friend WithEvents lblOptionsEOLResistor As System.Windows.Forms.Label
    Friend WithEvents chkAlarmSupervisionP66E5E As System.Windows.Forms.CheckBox

End Class
