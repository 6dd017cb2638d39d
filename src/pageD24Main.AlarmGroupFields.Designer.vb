Partial Class pageD24Main
    Inherits System.Windows.Forms.UserControl

    Public WithEvents txtArea1ExitDelay As TextBox
    Public WithEvents txtArea2ExitDelay As TextBox
    Public WithEvents txtArea3ExitDelay As TextBox
    Public WithEvents chkEnableOutputExpander As CheckBox
    Public WithEvents txtRadioSupervisionTime As TextBox
    Public WithEvents txtAlarmSystemRadioAux As TextBox
    Public WithEvents chkExcludeSystemRadioAux As CheckBox
    Public WithEvents chkLockoutSystemRadioAux As CheckBox
    Public WithEvents chkLockoutTamperExternal As CheckBox
    Public WithEvents txtAlarmSystemSupervisionFail As TextBox
    Public WithEvents chkExcludeSystemSupervisionFail As CheckBox
    Public WithEvents chkLockoutSystemSupervisionFail As CheckBox
    Public WithEvents txtAlarmTamperZones As TextBox
    Public WithEvents chkExcludeTamperZones As CheckBox
    Public WithEvents chkLockoutTamperZones As CheckBox
    Public WithEvents txtAlarmSystemMedicalAlarm As TextBox
    Public WithEvents txtAlarmTamperExternal As TextBox
    Public WithEvents txtAlarmTamperPanel As TextBox
    Public WithEvents txtAlarmTamperRadio As TextBox
    Public WithEvents txtAlarmSystemKeyswitch As TextBox
    Public WithEvents txtAlarmSystemPhoneLineFail As TextBox
    Public WithEvents txtAlarmSystemBusFail As TextBox
    Public WithEvents txtAlarmSystemPanelFail As TextBox
    Public WithEvents txtAlarmSystemDuressAlarm As TextBox
    Public WithEvents txtAlarmSystemPanicAlarm As TextBox
    Public WithEvents txtAlarmSystemCodeAlarm As TextBox
    Public WithEvents txtAlarmPowerMainsFail As TextBox
End Class
