<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pageD16CBus
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'UserControl Windows Form Designer support
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblDiallerDiallingMethod As System.Windows.Forms.Label
    Friend WithEvents lblCBusEvent As System.Windows.Forms.Label
    Friend WithEvents lblDiallerApplicationIdentity As System.Windows.Forms.Label
    Friend WithEvents lblCBusFunctionality As System.Windows.Forms.Label
    Friend WithEvents lblCBusIdentity As System.Windows.Forms.Label
    Friend WithEvents chkCBusEnable As System.Windows.Forms.CheckBox
    Friend WithEvents lblCBusARMApplicationAddress As System.Windows.Forms.Label
    Friend WithEvents txtCBusARMApplicationAddress As System.Windows.Forms.TextBox
    Friend WithEvents lblCBusARMArea1GroupAddress As System.Windows.Forms.Label
    Friend WithEvents lblCBusARMAreas1_2GroupAddress As System.Windows.Forms.Label
    Friend WithEvents lblCBusARMArea2GroupAddress As System.Windows.Forms.Label
    Friend WithEvents txtCBusARMArea2GroupAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtCBusARMArea1GroupAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtCBusARMAreas1_2GroupAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtCBusMONITOR_ARMGroupAddress As System.Windows.Forms.TextBox
    Friend WithEvents lblCBusMONITOR_ARMGroupAddress As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblCBusIdentity = New System.Windows.Forms.Label()
        Me.lblDiallerDiallingMethod = New System.Windows.Forms.Label()
        Me.lblCBusEvent = New System.Windows.Forms.Label()
        Me.lblDiallerApplicationIdentity = New System.Windows.Forms.Label()
        Me.lblCBusFunctionality = New System.Windows.Forms.Label()
        Me.chkCBusEnable = New System.Windows.Forms.CheckBox()
        Me.lblCBusARMApplicationAddress = New System.Windows.Forms.Label()
        Me.txtCBusARMApplicationAddress = New System.Windows.Forms.TextBox()
        Me.lblCBusARMArea1GroupAddress = New System.Windows.Forms.Label()
        Me.lblCBusARMAreas1_2GroupAddress = New System.Windows.Forms.Label()
        Me.lblCBusARMArea2GroupAddress = New System.Windows.Forms.Label()
        Me.txtCBusARMArea2GroupAddress = New System.Windows.Forms.TextBox()
        Me.txtCBusARMArea1GroupAddress = New System.Windows.Forms.TextBox()
        Me.txtCBusARMAreas1_2GroupAddress = New System.Windows.Forms.TextBox()
        Me.txtCBusMONITOR_ARMGroupAddress = New System.Windows.Forms.TextBox()
        Me.lblCBusMONITOR_ARMGroupAddress = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblCBusIdentity
        '
        Me.lblCBusIdentity.BackColor = System.Drawing.SystemColors.Control
        Me.lblCBusIdentity.Location = New System.Drawing.Point(536, 16)
        Me.lblCBusIdentity.Name = "lblCBusIdentity"
        Me.lblCBusIdentity.Size = New System.Drawing.Size(55, 16)
        Me.lblCBusIdentity.TabIndex = 20
        Me.lblCBusIdentity.Text = "Identity"
        Me.lblCBusIdentity.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDiallerDiallingMethod
        '
        Me.lblDiallerDiallingMethod.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerDiallingMethod.Location = New System.Drawing.Point(601, 16)
        Me.lblDiallerDiallingMethod.Name = "lblDiallerDiallingMethod"
        Me.lblDiallerDiallingMethod.Size = New System.Drawing.Size(55, 16)
        Me.lblDiallerDiallingMethod.TabIndex = 18
        Me.lblDiallerDiallingMethod.Text = "Value"
        Me.lblDiallerDiallingMethod.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCBusEvent
        '
        Me.lblCBusEvent.BackColor = System.Drawing.SystemColors.Control
        Me.lblCBusEvent.Location = New System.Drawing.Point(66, 16)
        Me.lblCBusEvent.Name = "lblCBusEvent"
        Me.lblCBusEvent.Size = New System.Drawing.Size(200, 16)
        Me.lblCBusEvent.TabIndex = 16
        Me.lblCBusEvent.Text = "Event"
        Me.lblCBusEvent.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDiallerApplicationIdentity
        '
        Me.lblDiallerApplicationIdentity.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerApplicationIdentity.Location = New System.Drawing.Point(276, 16)
        Me.lblDiallerApplicationIdentity.Name = "lblDiallerApplicationIdentity"
        Me.lblDiallerApplicationIdentity.Size = New System.Drawing.Size(100, 16)
        Me.lblDiallerApplicationIdentity.TabIndex = 12
        Me.lblDiallerApplicationIdentity.Text = "Application Identity"
        Me.lblDiallerApplicationIdentity.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCBusFunctionality
        '
        Me.lblCBusFunctionality.BackColor = System.Drawing.SystemColors.Control
        Me.lblCBusFunctionality.Location = New System.Drawing.Point(386, 16)
        Me.lblCBusFunctionality.Name = "lblCBusFunctionality"
        Me.lblCBusFunctionality.Size = New System.Drawing.Size(140, 16)
        Me.lblCBusFunctionality.TabIndex = 10
        Me.lblCBusFunctionality.Text = "Functionality"
        Me.lblCBusFunctionality.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkCBusEnable
        '
        Me.chkCBusEnable.BackColor = System.Drawing.SystemColors.Control
        Me.chkCBusEnable.Location = New System.Drawing.Point(16, 448)
        Me.chkCBusEnable.Name = "chkCBusEnable"
        Me.chkCBusEnable.Size = New System.Drawing.Size(150, 16)
        Me.chkCBusEnable.TabIndex = 33
        Me.chkCBusEnable.Text = "P150E1E: Enable C-Bus"
        Me.chkCBusEnable.UseVisualStyleBackColor = False
        '
        'lblCBusARMApplicationAddress
        '
        Me.lblCBusARMApplicationAddress.BackColor = System.Drawing.SystemColors.Control
        Me.lblCBusARMApplicationAddress.Location = New System.Drawing.Point(16, 396)
        Me.lblCBusARMApplicationAddress.Name = "lblCBusARMApplicationAddress"
        Me.lblCBusARMApplicationAddress.Size = New System.Drawing.Size(260, 20)
        Me.lblCBusARMApplicationAddress.TabIndex = 21
        Me.lblCBusARMApplicationAddress.Text = "P167E: C-Bus ARM Application Address"
        Me.lblCBusARMApplicationAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCBusARMApplicationAddress
        '
        Me.txtCBusARMApplicationAddress.Location = New System.Drawing.Point(281, 396)
        Me.txtCBusARMApplicationAddress.MaxLength = 2
        Me.txtCBusARMApplicationAddress.Name = "txtCBusARMApplicationAddress"
        Me.txtCBusARMApplicationAddress.Size = New System.Drawing.Size(50, 20)
        Me.txtCBusARMApplicationAddress.TabIndex = 22
        '
        'lblCBusARMArea1GroupAddress
        '
        Me.lblCBusARMArea1GroupAddress.BackColor = System.Drawing.SystemColors.Control
        Me.lblCBusARMArea1GroupAddress.Location = New System.Drawing.Point(16, 420)
        Me.lblCBusARMArea1GroupAddress.Name = "lblCBusARMArea1GroupAddress"
        Me.lblCBusARMArea1GroupAddress.Size = New System.Drawing.Size(260, 20)
        Me.lblCBusARMArea1GroupAddress.TabIndex = 25
        Me.lblCBusARMArea1GroupAddress.Text = "P168E: C-Bus ARM Area 1 Group Address"
        Me.lblCBusARMArea1GroupAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCBusARMAreas1_2GroupAddress
        '
        Me.lblCBusARMAreas1_2GroupAddress.BackColor = System.Drawing.SystemColors.Control
        Me.lblCBusARMAreas1_2GroupAddress.Location = New System.Drawing.Point(396, 420)
        Me.lblCBusARMAreas1_2GroupAddress.Name = "lblCBusARMAreas1_2GroupAddress"
        Me.lblCBusARMAreas1_2GroupAddress.Size = New System.Drawing.Size(260, 20)
        Me.lblCBusARMAreas1_2GroupAddress.TabIndex = 26
        Me.lblCBusARMAreas1_2GroupAddress.Text = "P170E: C-Bus ARM Areas 1 and 2 Group Address"
        Me.lblCBusARMAreas1_2GroupAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCBusARMArea2GroupAddress
        '
        Me.lblCBusARMArea2GroupAddress.BackColor = System.Drawing.SystemColors.Control
        Me.lblCBusARMArea2GroupAddress.Location = New System.Drawing.Point(396, 396)
        Me.lblCBusARMArea2GroupAddress.Name = "lblCBusARMArea2GroupAddress"
        Me.lblCBusARMArea2GroupAddress.Size = New System.Drawing.Size(260, 20)
        Me.lblCBusARMArea2GroupAddress.TabIndex = 27
        Me.lblCBusARMArea2GroupAddress.Text = "P169E: C-Bus ARM Area 2 Group Address"
        Me.lblCBusARMArea2GroupAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCBusARMArea2GroupAddress
        '
        Me.txtCBusARMArea2GroupAddress.Location = New System.Drawing.Point(661, 396)
        Me.txtCBusARMArea2GroupAddress.MaxLength = 3
        Me.txtCBusARMArea2GroupAddress.Name = "txtCBusARMArea2GroupAddress"
        Me.txtCBusARMArea2GroupAddress.Size = New System.Drawing.Size(50, 20)
        Me.txtCBusARMArea2GroupAddress.TabIndex = 28
        '
        'txtCBusARMArea1GroupAddress
        '
        Me.txtCBusARMArea1GroupAddress.Location = New System.Drawing.Point(281, 420)
        Me.txtCBusARMArea1GroupAddress.MaxLength = 3
        Me.txtCBusARMArea1GroupAddress.Name = "txtCBusARMArea1GroupAddress"
        Me.txtCBusARMArea1GroupAddress.Size = New System.Drawing.Size(50, 20)
        Me.txtCBusARMArea1GroupAddress.TabIndex = 29
        '
        'txtCBusARMAreas1_2GroupAddress
        '
        Me.txtCBusARMAreas1_2GroupAddress.Location = New System.Drawing.Point(661, 420)
        Me.txtCBusARMAreas1_2GroupAddress.MaxLength = 3
        Me.txtCBusARMAreas1_2GroupAddress.Name = "txtCBusARMAreas1_2GroupAddress"
        Me.txtCBusARMAreas1_2GroupAddress.Size = New System.Drawing.Size(50, 20)
        Me.txtCBusARMAreas1_2GroupAddress.TabIndex = 30
        '
        'txtCBusMONITOR_ARMGroupAddress
        '
        Me.txtCBusMONITOR_ARMGroupAddress.Location = New System.Drawing.Point(661, 444)
        Me.txtCBusMONITOR_ARMGroupAddress.MaxLength = 3
        Me.txtCBusMONITOR_ARMGroupAddress.Name = "txtCBusMONITOR_ARMGroupAddress"
        Me.txtCBusMONITOR_ARMGroupAddress.Size = New System.Drawing.Size(50, 20)
        Me.txtCBusMONITOR_ARMGroupAddress.TabIndex = 32
        '
        'lblCBusMONITOR_ARMGroupAddress
        '
        Me.lblCBusMONITOR_ARMGroupAddress.BackColor = System.Drawing.SystemColors.Control
        Me.lblCBusMONITOR_ARMGroupAddress.Location = New System.Drawing.Point(396, 444)
        Me.lblCBusMONITOR_ARMGroupAddress.Name = "lblCBusMONITOR_ARMGroupAddress"
        Me.lblCBusMONITOR_ARMGroupAddress.Size = New System.Drawing.Size(260, 20)
        Me.lblCBusMONITOR_ARMGroupAddress.TabIndex = 31
        Me.lblCBusMONITOR_ARMGroupAddress.Text = "P171E: C-Bus MONITOR ARM Group Address"
        Me.lblCBusMONITOR_ARMGroupAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pageD16CBus
        '
        Me.AutoScroll = True
        Me.Controls.Add(Me.txtCBusMONITOR_ARMGroupAddress)
        Me.Controls.Add(Me.lblCBusMONITOR_ARMGroupAddress)
        Me.Controls.Add(Me.txtCBusARMAreas1_2GroupAddress)
        Me.Controls.Add(Me.txtCBusARMArea1GroupAddress)
        Me.Controls.Add(Me.txtCBusARMArea2GroupAddress)
        Me.Controls.Add(Me.lblCBusARMArea2GroupAddress)
        Me.Controls.Add(Me.lblCBusARMAreas1_2GroupAddress)
        Me.Controls.Add(Me.lblCBusARMArea1GroupAddress)
        Me.Controls.Add(Me.txtCBusARMApplicationAddress)
        Me.Controls.Add(Me.lblCBusARMApplicationAddress)
        Me.Controls.Add(Me.chkCBusEnable)
        Me.Controls.Add(Me.lblCBusIdentity)
        Me.Controls.Add(Me.lblDiallerDiallingMethod)
        Me.Controls.Add(Me.lblCBusEvent)
        Me.Controls.Add(Me.lblDiallerApplicationIdentity)
        Me.Controls.Add(Me.lblCBusFunctionality)
        Me.Name = "pageD16CBus"
        Me.Size = New System.Drawing.Size(800, 600)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtTextBox As System.Windows.Forms.TextBox
    Friend WithEvents cboComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents chkCheckBox As System.Windows.Forms.CheckBox
End Class
