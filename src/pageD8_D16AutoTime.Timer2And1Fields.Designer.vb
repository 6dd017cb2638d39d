Partial Class pageD8_D16AutoTime
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents grpAutoTime2 As System.Windows.Forms.GroupBox
    Friend WithEvents chkAutoTime2UsesAux56 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime2Aux2Pulse As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime2Aux2Toggle As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime2Aux1Pulse As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime2Aux1Toggle As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime2MonitorDisarm As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime2Area2Disarm As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime2Area1Disarm As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime2CodeEnable As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime2ExtendAutoTime As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime2ResetOutputBeeps As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime2KeypadBeeps As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime2CodeDisable As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime2MonitorArm As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime2Area2Arm As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime2Area1Arm As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime2Saturday As System.Windows.Forms.CheckBox
    Friend WithEvents lblAutoTime2Hours As System.Windows.Forms.Label
    Friend WithEvents chkAutoTime2Friday As System.Windows.Forms.CheckBox
    Friend WithEvents txtAutoTime2Hours As System.Windows.Forms.TextBox
    Friend WithEvents chkAutoTime2Thursday As System.Windows.Forms.CheckBox
    Friend WithEvents lblAutoTime2Minutes As System.Windows.Forms.Label
    Friend WithEvents txtAutoTime2Minutes As System.Windows.Forms.TextBox
    Friend WithEvents chkAutoTime2Wednesday As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime2Tuesday As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime2Monday As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime2Sunday As System.Windows.Forms.CheckBox
    Friend WithEvents grpAutoTime1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkAutoTime1UsesAux56 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime1Aux2Pulse As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime1Aux2Toggle As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime1Aux1Pulse As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime1Aux1Toggle As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime1MonitorDisarm As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime1Area2Disarm As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime1Area1Disarm As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime1CodeEnable As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime1ExtendAutoTime As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime1ResetOutputBeeps As System.Windows.Forms.CheckBox
End Class
