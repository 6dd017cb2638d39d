<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFaxDefeatTiming
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Me.lblRingTime = New System.Windows.Forms.Label()
        Me.nudRingTime = New System.Windows.Forms.NumericUpDown()
        Me.lblRedialTime = New System.Windows.Forms.Label()
        Me.nudRedialTime = New System.Windows.Forms.NumericUpDown()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnDefault = New System.Windows.Forms.Button()
        Me.lblRingTime.SetBounds(12, 16, 200, 20)
        Me.lblRingTime.Text = "Ring time before hang up (seconds)"
        Me.nudRingTime.SetBounds(220, 14, 70, 20)
        Me.nudRingTime.Maximum = 120
        Me.lblRedialTime.SetBounds(12, 48, 200, 20)
        Me.lblRedialTime.Text = "Wait before redial (seconds)"
        Me.nudRedialTime.SetBounds(220, 46, 70, 20)
        Me.nudRedialTime.Maximum = 120
        Me.btnOK.SetBounds(12, 84, 85, 25)
        Me.btnOK.Text = "OK"
        Me.btnCancel.SetBounds(108, 84, 85, 25)
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnDefault.SetBounds(205, 84, 85, 25)
        Me.btnDefault.Text = "Default"
        Me.ClientSize = New System.Drawing.Size(304, 121)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblRingTime, Me.nudRingTime, Me.lblRedialTime, Me.nudRedialTime, Me.btnOK, Me.btnCancel, Me.btnDefault})
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Fax defeat timing"
    End Sub
    Friend WithEvents lblRingTime As System.Windows.Forms.Label
    Friend WithEvents nudRingTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblRedialTime As System.Windows.Forms.Label
    Friend WithEvents nudRedialTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnDefault As System.Windows.Forms.Button
End Class
