Partial Class pageD8_D16AutoTime
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents chkAutoTime7Area1Disarm As CheckBox
    Friend WithEvents chkAutoTime7CodeEnable As CheckBox
    Friend WithEvents chkAutoTime7ExtendAutoTime As CheckBox
    Friend WithEvents chkAutoTime7ResetOutputBeeps As CheckBox
    Friend WithEvents chkAutoTime7KeypadBeeps As CheckBox
    Friend WithEvents chkAutoTime7CodeDisable As CheckBox
    Friend WithEvents chkAutoTime7MonitorArm As CheckBox
    Friend WithEvents chkAutoTime7Area2Arm As CheckBox
    Friend WithEvents chkAutoTime7Area1Arm As CheckBox
    Friend WithEvents chkAutoTime7Saturday As CheckBox
    Friend WithEvents lblAutoTime7Hours As Label
    Friend WithEvents chkAutoTime7Friday As CheckBox
    Friend WithEvents txtAutoTime7Hours As TextBox
    Friend WithEvents chkAutoTime7Thursday As CheckBox
    Friend WithEvents lblAutoTime7Minutes As Label
    Friend WithEvents txtAutoTime7Minutes As TextBox
    Friend WithEvents chkAutoTime7Wednesday As CheckBox
    Friend WithEvents chkAutoTime7Tuesday As CheckBox
    Friend WithEvents chkAutoTime7Monday As CheckBox
    Friend WithEvents chkAutoTime7Sunday As CheckBox
    Friend WithEvents grpAutoTime5 As GroupBox
    Friend WithEvents chkAutoTime5UsesAux78 As CheckBox
    Friend WithEvents chkAutoTime5Aux2Pulse As CheckBox
    Friend WithEvents chkAutoTime5Aux2Toggle As CheckBox
    Friend WithEvents chkAutoTime5Aux1Pulse As CheckBox
    Friend WithEvents chkAutoTime5Aux1Toggle As CheckBox
    Friend WithEvents chkAutoTime5MonitorDisarm As CheckBox
    Friend WithEvents chkAutoTime5Area2Disarm As CheckBox
    Friend WithEvents chkAutoTime5Area1Disarm As CheckBox
    Friend WithEvents chkAutoTime5CodeEnable As CheckBox
    Friend WithEvents chkAutoTime5ExtendAutoTime As CheckBox
    Friend WithEvents chkAutoTime5ResetOutputBeeps As CheckBox
    Friend WithEvents chkAutoTime5KeypadBeeps As CheckBox
    Friend WithEvents chkAutoTime5CodeDisable As CheckBox
    Friend WithEvents chkAutoTime5MonitorArm As CheckBox
    Friend WithEvents chkAutoTime5Area2Arm As CheckBox
    Friend WithEvents chkAutoTime5Area1Arm As CheckBox
    Friend WithEvents chkAutoTime5Saturday As CheckBox
    Friend WithEvents lblAutoTime5Hours As Label
    Friend WithEvents chkAutoTime5Friday As CheckBox
End Class
