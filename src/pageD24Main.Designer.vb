Partial Class pageD24Main
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public WithEvents chkLockoutTamperRadio As System.Windows.Forms.CheckBox
    Public WithEvents chkLockoutTamperPanel As System.Windows.Forms.CheckBox
    Public WithEvents lblSystemRadioAux As System.Windows.Forms.Label
    Public WithEvents lblAlarmGroup As System.Windows.Forms.Label
    Public WithEvents lblExcludable As System.Windows.Forms.Label
    Friend WithEvents lblLockout As System.Windows.Forms.Label
    Public WithEvents lblPowerMainsFail As System.Windows.Forms.Label
    Public WithEvents lblPowerBatteryLow As System.Windows.Forms.Label
    Public WithEvents lblPowerSupplyVoltageLow As System.Windows.Forms.Label
    Public WithEvents lblPowerZoneVoltageLow As System.Windows.Forms.Label
    Public WithEvents lblPowerRadioDeviceBatteryLow As System.Windows.Forms.Label
    Public WithEvents lblPowerRadioKeyBatteryLow As System.Windows.Forms.Label
    Public WithEvents lblSystemSupervisionFail As System.Windows.Forms.Label
    Public WithEvents lblTamperZones As System.Windows.Forms.Label
    Public WithEvents lblSystemMedicalAlarm As System.Windows.Forms.Label
    Public WithEvents lblTamperPanel As System.Windows.Forms.Label
    Public WithEvents lblTamperRadio As System.Windows.Forms.Label
    Public WithEvents lblSystemKeyswitch As System.Windows.Forms.Label
    Public WithEvents lblSystemPhoneLineFail As System.Windows.Forms.Label
    Public WithEvents lblSystemBusFail As System.Windows.Forms.Label
    Public WithEvents lblSystemPanelFail As System.Windows.Forms.Label
    Public WithEvents lblSystemDuressAlarm As System.Windows.Forms.Label
    Public WithEvents lblSystemPanicAlarm As System.Windows.Forms.Label
    Public WithEvents lblSystemCodeAlarm As System.Windows.Forms.Label
    Public WithEvents lblMainEntryDelay As System.Windows.Forms.Label
    Public WithEvents lblMainExitDelay As System.Windows.Forms.Label
    Public WithEvents lblSirenResetTime As System.Windows.Forms.Label
    Public WithEvents lblDuressPrefixNo As System.Windows.Forms.Label
    Public WithEvents lblTimerPulseDelay As System.Windows.Forms.Label
    Public WithEvents lblCodeRetryLimit As System.Windows.Forms.Label
    Public WithEvents lblMedicalDelay As System.Windows.Forms.Label
    Public WithEvents lblTimerPulseDuration As System.Windows.Forms.Label
    Public WithEvents lblAlarmSpecialTimer1 As System.Windows.Forms.Label
    Public WithEvents lblArea1EntryDelay As System.Windows.Forms.Label
    Public WithEvents lblArea2EntryDelay As System.Windows.Forms.Label
    Public WithEvents lblArea3EntryDelay As System.Windows.Forms.Label
    Public WithEvents lblArea1ExitDelay As System.Windows.Forms.Label
    Public WithEvents lblArea2ExitDelay As System.Windows.Forms.Label
    Public WithEvents lblArea3ExitDelay As System.Windows.Forms.Label
    Public WithEvents lblRadioSupervisionTime As System.Windows.Forms.Label
    Public WithEvents txtTimerPulseDuration As System.Windows.Forms.TextBox
    Public WithEvents chkAux1ArmedOutput As System.Windows.Forms.CheckBox
    Public WithEvents txtAlarmSpecialTimer1 As System.Windows.Forms.TextBox
    Public WithEvents chkEnableTwoButton As System.Windows.Forms.CheckBox
    Public WithEvents chkZoneWarning As System.Windows.Forms.CheckBox
    Public WithEvents chkShortcutArming As System.Windows.Forms.CheckBox
    Public WithEvents chkShortcutExclude As System.Windows.Forms.CheckBox
    Public WithEvents chkEnableDialler As System.Windows.Forms.CheckBox
    Public WithEvents chkEnableRadio As System.Windows.Forms.CheckBox
    Public WithEvents chkKeyswitchUnrestricted As System.Windows.Forms.CheckBox
    Public WithEvents txtArea1EntryDelay As System.Windows.Forms.TextBox
    Public WithEvents txtArea2EntryDelay As System.Windows.Forms.TextBox
    Public WithEvents txtArea3EntryDelay As System.Windows.Forms.TextBox
End Class
