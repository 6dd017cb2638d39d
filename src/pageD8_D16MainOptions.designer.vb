Partial Class pageD8_D16MainOptions
    Inherits System.Windows.Forms.UserControl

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
    Friend WithEvents chkP64E6E As System.Windows.Forms.CheckBox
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
End Class
