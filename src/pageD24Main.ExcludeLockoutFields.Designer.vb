Partial Class pageD24Main
    Inherits System.Windows.Forms.UserControl

    Public WithEvents txtAlarmPowerBatteryLow As System.Windows.Forms.TextBox
    Public WithEvents txtAlarmPowerSupplyVoltageLow As System.Windows.Forms.TextBox
    Public WithEvents txtAlarmPowerZoneVoltageLow As System.Windows.Forms.TextBox
    Public WithEvents txtAlarmPowerRadioDeviceBatteryLow As System.Windows.Forms.TextBox
    Public WithEvents txtAlarmPowerRadioKeyBatteryLow As System.Windows.Forms.TextBox
    Public WithEvents chkExcludePowerRadioDeviceBatteryLow As System.Windows.Forms.CheckBox
    Public WithEvents chkExcludeSystemMedicalAlarm As System.Windows.Forms.CheckBox
    Public WithEvents chkExcludePowerZoneVoltageLow As System.Windows.Forms.CheckBox
    Public WithEvents chkExcludePowerSupplyVoltageLow As System.Windows.Forms.CheckBox
    Public WithEvents chkExcludePowerBatteryLow As System.Windows.Forms.CheckBox
    Public WithEvents chkExcludePowerRadioKeyBatteryLow As System.Windows.Forms.CheckBox
    Public WithEvents chkExcludePowerMainsFail As System.Windows.Forms.CheckBox
    Public WithEvents chkExcludeSystemCodeAlarm As System.Windows.Forms.CheckBox
    Public WithEvents chkExcludeSystemPanicAlarm As System.Windows.Forms.CheckBox
    Public WithEvents chkExcludeSystemDuressAlarm As System.Windows.Forms.CheckBox
    Public WithEvents chkExcludeSystemPanelFail As System.Windows.Forms.CheckBox
    Public WithEvents chkExcludeSystemBusFail As System.Windows.Forms.CheckBox
    Public WithEvents chkExcludeSystemPhoneLineFail As System.Windows.Forms.CheckBox
    Public WithEvents chkExcludeSystemKeyswitch As System.Windows.Forms.CheckBox
    Public WithEvents chkExcludeTamperRadio As System.Windows.Forms.CheckBox
    Public WithEvents chkExcludeTamperPanel As System.Windows.Forms.CheckBox
    Public WithEvents chkExcludeTamperExternal As System.Windows.Forms.CheckBox
    Public WithEvents chkLockoutPowerRadioKeyBatteryLow As System.Windows.Forms.CheckBox
    Public WithEvents chkLockoutPowerRadioDeviceBatteryLow As System.Windows.Forms.CheckBox
    Public WithEvents chkLockoutPowerZoneVoltageLow As System.Windows.Forms.CheckBox
    Public WithEvents chkLockoutPowerSupplyVoltageLow As System.Windows.Forms.CheckBox
    Public WithEvents chkLockoutPowerBatteryLow As System.Windows.Forms.CheckBox
    Public WithEvents chkLockoutPowerMainsFail As System.Windows.Forms.CheckBox
    Public WithEvents chkLockoutSystemCodeAlarm As System.Windows.Forms.CheckBox
    Public WithEvents chkLockoutSystemMedicalAlarm As System.Windows.Forms.CheckBox
    Public WithEvents chkLockoutSystemPanicAlarm As System.Windows.Forms.CheckBox
    Public WithEvents chkLockoutSystemDuressAlarm As System.Windows.Forms.CheckBox
    Public WithEvents chkLockoutSystemPanelFail As System.Windows.Forms.CheckBox
    Public WithEvents chkLockoutSystemBusFail As System.Windows.Forms.CheckBox
    Public WithEvents chkLockoutSystemPhoneLineFail As System.Windows.Forms.CheckBox
End Class
