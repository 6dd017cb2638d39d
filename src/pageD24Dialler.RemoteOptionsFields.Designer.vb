Partial Class pageD24Dialler
    Inherits System.Windows.Forms.UserControl

    Public WithEvents txtDiallerTestCallTime As System.Windows.Forms.TextBox
    Public WithEvents txtDiallerOpenPhoneNumber As System.Windows.Forms.TextBox
    Public WithEvents cboDiallerDialType As System.Windows.Forms.ComboBox
    Public WithEvents cboDiallerPhoneNumberOptions As System.Windows.Forms.ComboBox
    Public WithEvents cboDiallerOpenCloseReport As System.Windows.Forms.ComboBox
    Public WithEvents lblDiallerCodeArea1 As System.Windows.Forms.Label
    Public WithEvents chkDiallerEnableEasyCall As System.Windows.Forms.CheckBox
    Public WithEvents lblDiallerPhone1 As System.Windows.Forms.Label
    Public WithEvents lblDiallerReportingFormat As System.Windows.Forms.Label
    Public WithEvents lblDiallerOpenPhoneNumber As System.Windows.Forms.Label
    Public WithEvents lblDiallerCodeAdministrator As System.Windows.Forms.Label
    Public WithEvents faRemoteOptions As System.Windows.Forms.GroupBox
    Public WithEvents chkDiallerEnableDisarmAll As System.Windows.Forms.CheckBox
    Public WithEvents chkDiallerEnableAux1Aux2 As System.Windows.Forms.CheckBox
    Public WithEvents chkDiallerEnableArea3Arming As System.Windows.Forms.CheckBox
    Public WithEvents chkDiallerEnableArea2Arming As System.Windows.Forms.CheckBox
    Public WithEvents chkDiallerEnableArea1Arming As System.Windows.Forms.CheckBox
    Public WithEvents chkDiallerEnableAdminAreaArming As System.Windows.Forms.CheckBox
    Public WithEvents chkDiallerEnableUploadDownload As System.Windows.Forms.CheckBox
    Public WithEvents chkDiallerEnableCallBack As System.Windows.Forms.CheckBox
    Public WithEvents lblDiallerPhone2 As System.Windows.Forms.Label
    Public WithEvents lblDiallerAlarmRestoreReport As System.Windows.Forms.Label
End Class
