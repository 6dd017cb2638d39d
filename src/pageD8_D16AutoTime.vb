' Declares the parts of a Windows Forms user control page for one timed entry: check boxes for
' each weekday and for arm, disarm, code, beep, extend and auxiliary output actions; text boxes
' with labels for hours, minutes and warning minutes; and a picture box. It also holds a
' table-name constant and two private Boolean flags. Only fields are declared here, and nothing
' runs any logic.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class pageD8_D16AutoTime
    Inherits System.Windows.Forms.UserControl

    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' These fields are declared WithEvents, so any Handles clause naming one follows whichever
    ''' control the field holds at that moment, and assigning a new control moves those handlers to
    ''' it.
    ''' </summary>
    Friend WithEvents chkAutoTime6Aux1Pulse As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime6Aux1Toggle As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime6MonitorDisarm As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime6Area2Disarm As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime6Area1Disarm As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime6CodeEnable As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime6ExtendAutoTime As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime6ResetOutputBeeps As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime6KeypadBeeps As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime6CodeDisable As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime6MonitorArm As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime6Area2Arm As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime6Area1Arm As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime6Saturday As System.Windows.Forms.CheckBox
    Friend WithEvents lblAutoTime6Hours As System.Windows.Forms.Label
    Friend WithEvents chkAutoTime6Friday As System.Windows.Forms.CheckBox
    Friend WithEvents txtAutoTime6Hours As System.Windows.Forms.TextBox
    Friend WithEvents chkAutoTime6Thursday As System.Windows.Forms.CheckBox
    Friend WithEvents lblAutoTime6Minutes As System.Windows.Forms.Label
    Friend WithEvents txtAutoTime6Minutes As System.Windows.Forms.TextBox
    Friend WithEvents chkAutoTime6Wednesday As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime6Tuesday As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime6Monday As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTime6Sunday As System.Windows.Forms.CheckBox
    Friend WithEvents lblAutoTimeWarningMinutes As System.Windows.Forms.Label
    Friend WithEvents txtAutoTimeWarningMinutes As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Because this table name is a Const, it cannot be changed at run time.
    ''' </summary>
    Private Const PageTable As String = "tblD8_D16AutoTimers"
    ''' <summary>
    ''' Both flags start as False until code sets them.
    ''' </summary>
    Private blnDataChanged As Boolean
    Private blnFormLoaded As Boolean
End Class
