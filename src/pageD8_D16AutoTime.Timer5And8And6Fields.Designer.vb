Partial Class pageD8_D16AutoTime
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents txtAutoTime5Hours As TextBox
    Friend WithEvents chkAutoTime5Thursday As CheckBox
    Friend WithEvents lblAutoTime5Minutes As Label
    Friend WithEvents txtAutoTime5Minutes As TextBox
    Friend WithEvents chkAutoTime5Wednesday As CheckBox
    Friend WithEvents chkAutoTime5Tuesday As CheckBox
    Friend WithEvents chkAutoTime5Monday As CheckBox
    Friend WithEvents chkAutoTime5Sunday As CheckBox
    Friend WithEvents grpAutoTime8 As GroupBox
    Friend WithEvents chkAutoTime8UsesAux78 As CheckBox
    Friend WithEvents chkAutoTime8Aux2Pulse As CheckBox
    Friend WithEvents chkAutoTime8Aux2Toggle As CheckBox
    Friend WithEvents chkAutoTime8Aux1Pulse As CheckBox
    Friend WithEvents chkAutoTime8Aux1Toggle As CheckBox
    Friend WithEvents chkAutoTime8MonitorDisarm As CheckBox
    Friend WithEvents chkAutoTime8Area2Disarm As CheckBox
    Friend WithEvents chkAutoTime8Area1Disarm As CheckBox
    Friend WithEvents chkAutoTime8CodeEnable As CheckBox
    Friend WithEvents chkAutoTime8ExtendAutoTime As CheckBox
    Friend WithEvents chkAutoTime8ResetOutputBeeps As CheckBox
    Friend WithEvents chkAutoTime8KeypadBeeps As CheckBox
    Friend WithEvents chkAutoTime8CodeDisable As CheckBox
    Friend WithEvents chkAutoTime8MonitorArm As CheckBox
    Friend WithEvents chkAutoTime8Area2Arm As CheckBox
    Friend WithEvents chkAutoTime8Area1Arm As CheckBox
    Friend WithEvents chkAutoTime8Saturday As CheckBox
    Friend WithEvents lblAutoTime8Hours As Label
    Friend WithEvents chkAutoTime8Friday As CheckBox
    Friend WithEvents txtAutoTime8Hours As TextBox
    Friend WithEvents chkAutoTime8Thursday As CheckBox
    Friend WithEvents lblAutoTime8Minutes As Label
    Friend WithEvents txtAutoTime8Minutes As TextBox
    Friend WithEvents chkAutoTime8Wednesday As CheckBox
    Friend WithEvents chkAutoTime8Tuesday As CheckBox
    Friend WithEvents chkAutoTime8Monday As CheckBox
    Friend WithEvents chkAutoTime8Sunday As CheckBox
    Friend WithEvents grpAutoTime6 As GroupBox
    Friend WithEvents chkAutoTime6UsesAux78 As CheckBox
    Friend WithEvents chkAutoTime6Aux2Pulse As CheckBox
    Friend WithEvents chkAutoTime6Aux2Toggle As CheckBox
End Class
