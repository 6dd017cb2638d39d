Partial Class pageD8_D16AutoTime
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents chkAutoTime1KeypadBeeps As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime1CodeDisable As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime1MonitorArm As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime1Area2Arm As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime1Area1Arm As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime1Saturday As System.Windows.Forms.CheckBox
    Friend WithEvents lblAutoTime1Hours As System.Windows.Forms.Label
    Friend WithEvents chkAutoTime1Friday As System.Windows.Forms.CheckBox
    Friend WithEvents txtAutoTime1Hours As System.Windows.Forms.TextBox
    Friend WithEvents chkAutoTime1Thursday As System.Windows.Forms.CheckBox
    Friend WithEvents lblAutoTime1Minutes As System.Windows.Forms.Label
    Friend WithEvents txtAutoTime1Minutes As System.Windows.Forms.TextBox
    Friend WithEvents chkAutoTime1Wednesday As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime1Tuesday As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime1Monday As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime1Sunday As System.Windows.Forms.CheckBox

    Friend WithEvents grpAutoTime3 As System.Windows.Forms.GroupBox
    Friend WithEvents chkAutoTime3UsesAux56 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime3Aux2Pulse As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime3Aux2Toggle As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime3Aux1Pulse As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime3Aux1Toggle As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime3MonitorDisarm As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime3Area2Disarm As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime3Area1Disarm As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime3CodeEnable As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime3ExtendAutoTime As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime3ResetOutputBeeps As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime3KeypadBeeps As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime3CodeDisable As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime3MonitorArm As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime3Area2Arm As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime3Area1Arm As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime3Saturday As System.Windows.Forms.CheckBox
    Friend WithEvents lblAutoTime3Hours As System.Windows.Forms.Label
    Friend WithEvents chkAutoTime3Friday As System.Windows.Forms.CheckBox
    Friend WithEvents txtAutoTime3Hours As System.Windows.Forms.TextBox
    Friend WithEvents chkAutoTime3Thursday As System.Windows.Forms.CheckBox
    Friend WithEvents lblAutoTime3Minutes As System.Windows.Forms.Label
    Friend WithEvents txtAutoTime3Minutes As System.Windows.Forms.TextBox

End Class
