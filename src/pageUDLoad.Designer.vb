<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pageUDLoad
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pageUDLoad))
        Me.txtModemComms = New System.Windows.Forms.TextBox()
        Me.lblPercentComplete = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.btnHangUp = New System.Windows.Forms.Button()
        Me.lblStatusBar = New System.Windows.Forms.Label()
        Me.tmrRetry = New System.Windows.Forms.Timer(Me.components)
        Me.chkEnableManualFaxDefeat = New System.Windows.Forms.CheckBox()
        Me.btnRedial = New System.Windows.Forms.Button()
        Me.grpManualFaxDefeat = New System.Windows.Forms.GroupBox()
        Me.picFax = New System.Windows.Forms.PictureBox()
        Me.ConnectDisplay1 = New TalleLix.ConnectDisplay()
        Me.grpManualFaxDefeat.SuspendLayout()
        CType(Me.picFax, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtModemComms
        '
        resources.ApplyResources(Me.txtModemComms, "txtModemComms")
        Me.txtModemComms.Name = "txtModemComms"
        '
        'lblPercentComplete
        '
        resources.ApplyResources(Me.lblPercentComplete, "lblPercentComplete")
        Me.lblPercentComplete.Name = "lblPercentComplete"
        '
        'ProgressBar1
        '
        resources.ApplyResources(Me.ProgressBar1, "ProgressBar1")
        Me.ProgressBar1.Name = "ProgressBar1"
        '
        'btnHangUp
        '
        Me.btnHangUp.BackColor = System.Drawing.SystemColors.Control
        Me.btnHangUp.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.btnHangUp, "btnHangUp")
        Me.btnHangUp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnHangUp.Name = "btnHangUp"
        Me.btnHangUp.UseVisualStyleBackColor = True
        '
        'lblStatusBar
        '
        Me.lblStatusBar.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatusBar.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.lblStatusBar, "lblStatusBar")
        Me.lblStatusBar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatusBar.Name = "lblStatusBar"
        '
        'tmrRetry
        '
        '
        'chkEnableManualFaxDefeat
        '
        resources.ApplyResources(Me.chkEnableManualFaxDefeat, "chkEnableManualFaxDefeat")
        Me.chkEnableManualFaxDefeat.Name = "chkEnableManualFaxDefeat"
        '
        'btnRedial
        '
        resources.ApplyResources(Me.btnRedial, "btnRedial")
        Me.btnRedial.Name = "btnRedial"
        Me.btnRedial.UseVisualStyleBackColor = True
        '
        'grpManualFaxDefeat
        '
        Me.grpManualFaxDefeat.Controls.Add(Me.picFax)
        Me.grpManualFaxDefeat.Controls.Add(Me.chkEnableManualFaxDefeat)
        Me.grpManualFaxDefeat.Controls.Add(Me.btnRedial)
        Me.grpManualFaxDefeat.FlatStyle = System.Windows.Forms.FlatStyle.System
        resources.ApplyResources(Me.grpManualFaxDefeat, "grpManualFaxDefeat")
        Me.grpManualFaxDefeat.Name = "grpManualFaxDefeat"
        Me.grpManualFaxDefeat.TabStop = False
        '
        'picFax
        '
        resources.ApplyResources(Me.picFax, "picFax")
        Me.picFax.Name = "picFax"
        Me.picFax.TabStop = False
        '
        'ConnectDisplay1
        '
        resources.ApplyResources(Me.ConnectDisplay1, "ConnectDisplay1")
        Me.ConnectDisplay1.Name = "ConnectDisplay1"
        '
        'pageUDLoad
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.ConnectDisplay1)
        Me.Controls.Add(Me.grpManualFaxDefeat)
        Me.Controls.Add(Me.txtModemComms)
        Me.Controls.Add(Me.lblPercentComplete)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.btnHangUp)
        Me.Controls.Add(Me.lblStatusBar)
        Me.Name = "pageUDLoad"
        Me.grpManualFaxDefeat.ResumeLayout(False)
        Me.grpManualFaxDefeat.PerformLayout()
        CType(Me.picFax, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtModemComms As System.Windows.Forms.TextBox
    Friend WithEvents lblPercentComplete As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Public WithEvents btnHangUp As System.Windows.Forms.Button
    Public WithEvents lblStatusBar As System.Windows.Forms.Label
    Public WithEvents tmrRetry As System.Windows.Forms.Timer
    Friend WithEvents btnRedial As System.Windows.Forms.Button
    Friend WithEvents chkEnableManualFaxDefeat As System.Windows.Forms.CheckBox
    Friend WithEvents picFax As System.Windows.Forms.PictureBox
    Friend WithEvents ConnectDisplay1 As ConnectDisplay
    Friend WithEvents grpManualFaxDefeat As System.Windows.Forms.GroupBox

End Class
