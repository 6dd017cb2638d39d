<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChangePassword
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub
	Friend WithEvents lblConfirmNewPassword As System.Windows.Forms.Label
	Friend WithEvents lblNewPassword As System.Windows.Forms.Label
	Friend WithEvents txtConfirmNewPassword As System.Windows.Forms.TextBox
	Friend WithEvents txtNewPassword As System.Windows.Forms.TextBox
	Friend WithEvents OK As System.Windows.Forms.Button
	Friend WithEvents Cancel As System.Windows.Forms.Button

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmChangePassword))
		Me.lblConfirmNewPassword = New System.Windows.Forms.Label
		Me.lblNewPassword = New System.Windows.Forms.Label
		Me.txtConfirmNewPassword = New System.Windows.Forms.TextBox
		Me.txtNewPassword = New System.Windows.Forms.TextBox
		Me.OK = New System.Windows.Forms.Button
		Me.Cancel = New System.Windows.Forms.Button
		Me.txtCurrentPassword = New System.Windows.Forms.TextBox
		Me.lblCurrentPassword = New System.Windows.Forms.Label
		Me.SuspendLayout()
		'
		'lblConfirmNewPassword
		'
		Me.lblConfirmNewPassword.AccessibleDescription = Nothing
		Me.lblConfirmNewPassword.AccessibleName = Nothing
		resources.ApplyResources(Me.lblConfirmNewPassword, "lblConfirmNewPassword")
		Me.lblConfirmNewPassword.Font = Nothing
		Me.lblConfirmNewPassword.Name = "lblConfirmNewPassword"
		'
		'lblNewPassword
		'
		Me.lblNewPassword.AccessibleDescription = Nothing
		Me.lblNewPassword.AccessibleName = Nothing
		resources.ApplyResources(Me.lblNewPassword, "lblNewPassword")
		Me.lblNewPassword.Font = Nothing
		Me.lblNewPassword.Name = "lblNewPassword"
		'
		'txtConfirmNewPassword
		'
		Me.txtConfirmNewPassword.AccessibleDescription = Nothing
		Me.txtConfirmNewPassword.AccessibleName = Nothing
		resources.ApplyResources(Me.txtConfirmNewPassword, "txtConfirmNewPassword")
		Me.txtConfirmNewPassword.BackgroundImage = Nothing
		Me.txtConfirmNewPassword.Font = Nothing
		Me.txtConfirmNewPassword.Name = "txtConfirmNewPassword"
		'
		'txtNewPassword
		'
		Me.txtNewPassword.AccessibleDescription = Nothing
		Me.txtNewPassword.AccessibleName = Nothing
		resources.ApplyResources(Me.txtNewPassword, "txtNewPassword")
		Me.txtNewPassword.BackgroundImage = Nothing
		Me.txtNewPassword.Font = Nothing
		Me.txtNewPassword.Name = "txtNewPassword"
		'
		'OK
		'
		Me.OK.AccessibleDescription = Nothing
		Me.OK.AccessibleName = Nothing
		resources.ApplyResources(Me.OK, "OK")
		Me.OK.BackgroundImage = Nothing
		Me.OK.Font = Nothing
		Me.OK.Name = "OK"
		'
		'Cancel
		'
		Me.Cancel.AccessibleDescription = Nothing
		Me.Cancel.AccessibleName = Nothing
		resources.ApplyResources(Me.Cancel, "Cancel")
		Me.Cancel.BackgroundImage = Nothing
		Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.Cancel.Font = Nothing
		Me.Cancel.Name = "Cancel"
		'
		'txtCurrentPassword
		'
		Me.txtCurrentPassword.AccessibleDescription = Nothing
		Me.txtCurrentPassword.AccessibleName = Nothing
		resources.ApplyResources(Me.txtCurrentPassword, "txtCurrentPassword")
		Me.txtCurrentPassword.BackgroundImage = Nothing
		Me.txtCurrentPassword.Font = Nothing
		Me.txtCurrentPassword.Name = "txtCurrentPassword"
		'
		'lblCurrentPassword
		'
		Me.lblCurrentPassword.AccessibleDescription = Nothing
		Me.lblCurrentPassword.AccessibleName = Nothing
		resources.ApplyResources(Me.lblCurrentPassword, "lblCurrentPassword")
		Me.lblCurrentPassword.Font = Nothing
		Me.lblCurrentPassword.Name = "lblCurrentPassword"
		'
		'frmChangePassword
		'
		Me.AcceptButton = Me.OK
		Me.AccessibleDescription = Nothing
		Me.AccessibleName = Nothing
		resources.ApplyResources(Me, "$this")
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackgroundImage = Nothing
		Me.CancelButton = Me.Cancel
		Me.Controls.Add(Me.txtCurrentPassword)
		Me.Controls.Add(Me.lblCurrentPassword)
		Me.Controls.Add(Me.Cancel)
		Me.Controls.Add(Me.OK)
		Me.Controls.Add(Me.txtNewPassword)
		Me.Controls.Add(Me.txtConfirmNewPassword)
		Me.Controls.Add(Me.lblNewPassword)
		Me.Controls.Add(Me.lblConfirmNewPassword)
		Me.Font = Nothing
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Icon = Nothing
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmChangePassword"
		Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents txtCurrentPassword As System.Windows.Forms.TextBox
	Friend WithEvents lblCurrentPassword As System.Windows.Forms.Label
End Class
