Partial Class pageD8_D16MainOptions
    Inherits UserControl

    Friend WithEvents txtAlarmResetTime As TextBox
    Friend WithEvents txtAlarmAreaExitDelay As TextBox
    Friend WithEvents txtAlarmEntryDelayTime2 As TextBox
    Friend WithEvents txtAlarmEntryDelayTime1 As TextBox
    Friend WithEvents lblAlarmResetTime As Label
    Friend WithEvents lblAlarmAreaExitDelay As Label
    Friend WithEvents lblAlarmEntryDelayTime2 As Label
    Friend WithEvents lblAlarmEntryDelayTime1 As Label
    Friend WithEvents PictureBox1 As Windows.Forms.PictureBox
    Friend WithEvents cboOptionsEOLResistor As Windows.Forms.ComboBox
    Friend WithEvents lblOptionsEOLResistor As Windows.Forms.Label
    Friend WithEvents grpP68E As Windows.Forms.GroupBox
    Friend WithEvents chkP68E7E As Windows.Forms.CheckBox
    Friend WithEvents chkP68E4E As Windows.Forms.CheckBox
    Friend WithEvents chkAlarmRadioP68E3E As Windows.Forms.CheckBox
    Friend WithEvents chkAlarmQuietChirps As Windows.Forms.CheckBox
    Friend WithEvents chkAlarm24HourZoneFireSiren As Windows.Forms.CheckBox
    Friend WithEvents chkAlarmArmUnsealWarning As Windows.Forms.CheckBox
    Friend WithEvents chkP68E2E As Windows.Forms.CheckBox
    Friend WithEvents chkP68E1E As Windows.Forms.CheckBox
    Friend WithEvents grpP69E As Windows.Forms.GroupBox
    Friend WithEvents chkP69E8E As Windows.Forms.CheckBox
    Friend WithEvents chkP69E7E As Windows.Forms.CheckBox
    Friend WithEvents chkAlarmDisableMainsFail As Windows.Forms.CheckBox
    Friend WithEvents chkAlarmRadioKeyMonitor As Windows.Forms.CheckBox
    Friend WithEvents chkAlarmArm6Beeps As Windows.Forms.CheckBox
    Friend WithEvents chkAlarmQuietMonitorSiren As Windows.Forms.CheckBox
    Friend WithEvents chkAlarmPulseArea2Output As Windows.Forms.CheckBox
    Friend WithEvents chkP69E1E As Windows.Forms.CheckBox
    Friend WithEvents grpSupervision As Windows.Forms.GroupBox
    Friend WithEvents chkAlarmSupervisionAux2 As Windows.Forms.CheckBox
    Friend WithEvents chkAlarmSupervisionP66E5E As Windows.Forms.CheckBox
    Friend WithEvents txtAlarmSupervisoryTime As Windows.Forms.TextBox
    Friend WithEvents lblAlarmSupervisoryTime As Windows.Forms.Label
    Friend WithEvents lblAlarmSupervisoryRate As Windows.Forms.Label
    Friend WithEvents chkAlarmSupervisionReset As Windows.Forms.CheckBox
    Friend WithEvents chkAlarmSupervisionSiren As Windows.Forms.CheckBox
    Friend WithEvents chkAlarmSupervisionSonalert As Windows.Forms.CheckBox
    Friend WithEvents chkAlarmSupervisionStrobe As Windows.Forms.CheckBox
    Friend WithEvents cboAlarmSupervisoryRate As Windows.Forms.ComboBox
    Friend WithEvents grpOutputExpander As Windows.Forms.GroupBox
    Friend WithEvents chkAlarmExcludeXpander As Windows.Forms.CheckBox
End Class
