Partial Class pageD24Main
    Inherits System.Windows.Forms.UserControl

    Public WithEvents chkLockoutSystemKeyswitch As System.Windows.Forms.CheckBox
    Public WithEvents txtMainEntryDelay As System.Windows.Forms.TextBox
    Public WithEvents txtMainExitDelay As System.Windows.Forms.TextBox
    Public WithEvents txtSirenResetTime As System.Windows.Forms.TextBox
    Public WithEvents chkDisableZoneTamper As System.Windows.Forms.CheckBox
    Public WithEvents txtDuressPrefixNo As System.Windows.Forms.TextBox
    Public WithEvents txtTimerPulseDelay As System.Windows.Forms.TextBox
    Public WithEvents chkChirpSirenOnKSArm As System.Windows.Forms.CheckBox
    Public WithEvents chkEntryBeeps As System.Windows.Forms.CheckBox
    Public WithEvents chkNoAutoExclude As System.Windows.Forms.CheckBox
    Public WithEvents txtCodeRetryLimit As System.Windows.Forms.TextBox
    Public WithEvents txtMedicalDelay As System.Windows.Forms.TextBox
    Public WithEvents lblTamperExternal As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents btnDefaultPanelOptions As System.Windows.Forms.Button
End Class
