Partial Class pageD24Dialler
    Inherits System.Windows.Forms.UserControl
#Region "Windows Form Designer generated code "
    Public WithEvents FraAbortZones As System.Windows.Forms.GroupBox
    Public WithEvents chkDiallerAlarmAbortZone24 As System.Windows.Forms.CheckBox
    Public WithEvents chkDiallerAlarmAbortZone23 As System.Windows.Forms.CheckBox
    Public WithEvents chkDiallerAlarmAbortZone22 As System.Windows.Forms.CheckBox
    Public WithEvents chkDiallerAlarmAbortZone21 As System.Windows.Forms.CheckBox
    Public WithEvents chkDiallerAlarmAbortZone20 As System.Windows.Forms.CheckBox
    Public WithEvents chkDiallerAlarmAbortZone19 As System.Windows.Forms.CheckBox
    Public WithEvents chkDiallerAlarmAbortZone18 As System.Windows.Forms.CheckBox
    Public WithEvents chkDiallerAlarmAbortZone17 As System.Windows.Forms.CheckBox
    Public WithEvents chkDiallerAlarmAbortZone16 As System.Windows.Forms.CheckBox
    Public WithEvents chkDiallerAlarmAbortZone15 As System.Windows.Forms.CheckBox
    Public WithEvents chkDiallerAlarmAbortZone14 As System.Windows.Forms.CheckBox
    Public WithEvents chkDiallerAlarmAbortZone13 As System.Windows.Forms.CheckBox
    Public WithEvents chkDiallerAlarmAbortZone12 As System.Windows.Forms.CheckBox
    Public WithEvents chkDiallerAlarmAbortZone11 As System.Windows.Forms.CheckBox
    Public WithEvents chkDiallerAlarmAbortZone10 As System.Windows.Forms.CheckBox
    Public WithEvents chkDiallerAlarmAbortZone9 As System.Windows.Forms.CheckBox
    Public WithEvents chkDiallerAlarmAbortZone8 As System.Windows.Forms.CheckBox
    Public WithEvents chkDiallerAlarmAbortZone7 As System.Windows.Forms.CheckBox
    Public WithEvents chkDiallerAlarmAbortZone6 As System.Windows.Forms.CheckBox
    Public WithEvents chkDiallerAlarmAbortZone5 As System.Windows.Forms.CheckBox
    Public WithEvents chkDiallerAlarmAbortZone4 As System.Windows.Forms.CheckBox
    Public WithEvents chkDiallerAlarmAbortZone3 As System.Windows.Forms.CheckBox
    Public WithEvents chkDiallerAlarmAbortZone2 As System.Windows.Forms.CheckBox
    Public WithEvents chkDiallerAlarmAbortZone1 As System.Windows.Forms.CheckBox
    Public WithEvents lblDiallerPhone3 As System.Windows.Forms.Label
    Public WithEvents chkDiallerReportProgAccess As System.Windows.Forms.CheckBox
    Public WithEvents lblDiallerCodeArea3 As System.Windows.Forms.Label
    Public WithEvents lblDiallerPhoneNumberOptions As System.Windows.Forms.Label
    Public WithEvents lblDiallerClosePhoneNumber As System.Windows.Forms.Label
    Public WithEvents lblDiallerTestCallTime As System.Windows.Forms.Label
    Public WithEvents lblDiallerAlarmMainsFailDelay As System.Windows.Forms.Label
    Public WithEvents lblDiallerAlarmAbortDelay As System.Windows.Forms.Label
    Public WithEvents lblDiallerFirstTestCallTime As System.Windows.Forms.Label
    Public WithEvents lblDiallerCodeArea2 As System.Windows.Forms.Label
    Public WithEvents txtDiallerPhone2 As System.Windows.Forms.TextBox
    Public WithEvents txtDiallerPhone3 As System.Windows.Forms.TextBox
    Public WithEvents txtDiallerNumberOfRings As System.Windows.Forms.TextBox
    Public WithEvents txtDiallerAlarmMainsFailDelay As System.Windows.Forms.TextBox
    Public WithEvents txtDiallerAlarmAbortDelay As System.Windows.Forms.TextBox
#End Region
End Class
