Partial Class pageD8_D16MainOptions
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents chkAlarmDayXpander As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmAlternateFormat As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmOutputExpansion As System.Windows.Forms.CheckBox
    Friend WithEvents grpP120E As System.Windows.Forms.GroupBox
    Friend WithEvents chkAlarmKeyswitchArea2DisarmAllowed As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmSlowEntryTimer1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmSmartBeep As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmKeyswitchDisarmOnly As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmKeyswitchArmOnly As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmKeyswitchLatched As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmMonitorArmChirps As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmMonitor4ButtonKey As System.Windows.Forms.CheckBox
    Friend WithEvents grpKeypadButtonOptions As System.Windows.Forms.GroupBox
    Friend WithEvents chkKeypadChimeEntryDayMode As System.Windows.Forms.CheckBox
    Friend WithEvents chkKeypadChimeEntryMonitorMode As System.Windows.Forms.CheckBox
    Friend WithEvents chkKeypadDoubleKeyPanic As System.Windows.Forms.CheckBox
    Friend WithEvents chkKeypadDoubleKeyFire As System.Windows.Forms.CheckBox
    Friend WithEvents chkKeypadDoubleKeyMedical As System.Windows.Forms.CheckBox
    Friend WithEvents chkP126E8E As System.Windows.Forms.CheckBox
    Friend WithEvents chkP126E7E As System.Windows.Forms.CheckBox
    Friend WithEvents chkP126E6E As System.Windows.Forms.CheckBox
    Friend WithEvents picOptionsEOLResistor As System.Windows.Forms.PictureBox
    Friend WithEvents chkUserCodes13To15OutputPulse As System.Windows.Forms.CheckBox
    Friend WithEvents chkExpanderFormat2 As System.Windows.Forms.CheckBox
    Friend WithEvents txtChirpSirenLevel As System.Windows.Forms.TextBox
    Friend WithEvents txtFireSirenLevel As System.Windows.Forms.TextBox
    Friend WithEvents txtAlarmSirenLevel As System.Windows.Forms.TextBox
    Friend WithEvents lblChirpSirenLevel As System.Windows.Forms.Label
    Friend WithEvents lblFireSirenLevel As System.Windows.Forms.Label
    Friend WithEvents lblAlarmSirenLevel As System.Windows.Forms.Label
    Friend WithEvents txtVoiceLocation As System.Windows.Forms.TextBox
    Friend WithEvents lblVoiceLocation As System.Windows.Forms.Label
    Friend WithEvents btnFactoryDefaults As System.Windows.Forms.Button
End Class
