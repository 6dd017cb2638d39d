Partial Class pageD8_D16AutoTime
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents chkAutoTime3Wednesday As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime3Tuesday As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime3Monday As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime3Sunday As System.Windows.Forms.CheckBox
    Friend WithEvents grpAutoTime4 As System.Windows.Forms.GroupBox
    Friend WithEvents chkAutoTime4UsesAux56 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime4Aux2Pulse As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime4Aux2Toggle As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime4Aux1Pulse As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime4Aux1Toggle As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime4MonitorDisarm As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime4Area2Disarm As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime4Area1Disarm As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime4CodeEnable As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime4ExtendAutoTime As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime4ResetOutputBeeps As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime4KeypadBeeps As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime4CodeDisable As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime4MonitorArm As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime4Area2Arm As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime4Area1Arm As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime4Saturday As System.Windows.Forms.CheckBox
    Friend WithEvents lblAutoTime4Hours As System.Windows.Forms.Label
    Friend WithEvents chkAutoTime4Friday As System.Windows.Forms.CheckBox
    Friend WithEvents txtAutoTime4Hours As System.Windows.Forms.TextBox
    Friend WithEvents chkAutoTime4Thursday As System.Windows.Forms.CheckBox
    Friend WithEvents lblAutoTime4Minutes As System.Windows.Forms.Label
    Friend WithEvents txtAutoTime4Minutes As System.Windows.Forms.TextBox
    Friend WithEvents chkAutoTime4Wednesday As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime4Tuesday As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime4Monday As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime4Sunday As System.Windows.Forms.CheckBox
    Friend WithEvents grpAutoTime7 As System.Windows.Forms.GroupBox
    Friend WithEvents chkAutoTime7UsesAux78 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime7Aux2Pulse As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime7Aux2Toggle As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime7Aux1Pulse As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime7Aux1Toggle As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime7MonitorDisarm As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime7Area2Disarm As System.Windows.Forms.CheckBox
End Class
