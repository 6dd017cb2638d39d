Partial Class pageR8_R16CBus
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lblDiallerDiallingMethod As System.Windows.Forms.Label
    Friend WithEvents lblCBusEvent As System.Windows.Forms.Label
    Friend WithEvents lblDiallerApplicationIdentity As System.Windows.Forms.Label
    Friend WithEvents lblCBusFunctionality As System.Windows.Forms.Label
    Friend WithEvents lblCBusIdentity As System.Windows.Forms.Label
    Friend WithEvents chkCBusEnable As System.Windows.Forms.CheckBox
    Friend WithEvents lblCBusARMApplicationAddress As System.Windows.Forms.Label
    Friend WithEvents txtCBusARMApplicationAddress As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtCBusARMArea1GroupAddress As System.Windows.Forms.TextBox
    Friend WithEvents lblCBusARMArea1GroupAddress As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pageR8_R16CBus))
        Me.lblCBusIdentity = New System.Windows.Forms.Label()
        Me.lblDiallerDiallingMethod = New System.Windows.Forms.Label()
        Me.lblCBusEvent = New System.Windows.Forms.Label()
        Me.lblDiallerApplicationIdentity = New System.Windows.Forms.Label()
        Me.lblCBusFunctionality = New System.Windows.Forms.Label()
        Me.chkCBusEnable = New System.Windows.Forms.CheckBox()
        Me.lblCBusARMApplicationAddress = New System.Windows.Forms.Label()
        Me.txtCBusARMApplicationAddress = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.txtCBusARMArea1GroupAddress = New System.Windows.Forms.TextBox()
        Me.lblCBusARMArea1GroupAddress = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblCBusIdentity
        '
        Me.lblCBusIdentity.BackColor = System.Drawing.SystemColors.Control
        Me.lblCBusIdentity.Location = New System.Drawing.Point(591, 42)
        Me.lblCBusIdentity.Name = "lblCBusIdentity"
        Me.lblCBusIdentity.Size = New System.Drawing.Size(55, 16)
        Me.lblCBusIdentity.TabIndex = 20
        Me.lblCBusIdentity.Text = "Identity"
        Me.lblCBusIdentity.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDiallerDiallingMethod
        '
        Me.lblDiallerDiallingMethod.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerDiallingMethod.Location = New System.Drawing.Point(656, 42)
        Me.lblDiallerDiallingMethod.Name = "lblDiallerDiallingMethod"
        Me.lblDiallerDiallingMethod.Size = New System.Drawing.Size(55, 16)
        Me.lblDiallerDiallingMethod.TabIndex = 18
        Me.lblDiallerDiallingMethod.Text = "Value"
        Me.lblDiallerDiallingMethod.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCBusEvent
        '
        Me.lblCBusEvent.BackColor = System.Drawing.SystemColors.Control
        Me.lblCBusEvent.Location = New System.Drawing.Point(66, 42)
        Me.lblCBusEvent.Name = "lblCBusEvent"
        Me.lblCBusEvent.Size = New System.Drawing.Size(225, 16)
        Me.lblCBusEvent.TabIndex = 16
        Me.lblCBusEvent.Text = "Event"
        Me.lblCBusEvent.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDiallerApplicationIdentity
        '
        Me.lblDiallerApplicationIdentity.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerApplicationIdentity.Location = New System.Drawing.Point(301, 42)
        Me.lblDiallerApplicationIdentity.Name = "lblDiallerApplicationIdentity"
        Me.lblDiallerApplicationIdentity.Size = New System.Drawing.Size(120, 16)
        Me.lblDiallerApplicationIdentity.TabIndex = 12
        Me.lblDiallerApplicationIdentity.Text = "Application Identity"
        Me.lblDiallerApplicationIdentity.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCBusFunctionality
        '
        Me.lblCBusFunctionality.BackColor = System.Drawing.SystemColors.Control
        Me.lblCBusFunctionality.Location = New System.Drawing.Point(431, 42)
        Me.lblCBusFunctionality.Name = "lblCBusFunctionality"
        Me.lblCBusFunctionality.Size = New System.Drawing.Size(150, 16)
        Me.lblCBusFunctionality.TabIndex = 10
        Me.lblCBusFunctionality.Text = "Functionality"
        Me.lblCBusFunctionality.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkCBusEnable
        '
        Me.chkCBusEnable.BackColor = System.Drawing.SystemColors.Control
        Me.chkCBusEnable.Location = New System.Drawing.Point(16, 16)
        Me.chkCBusEnable.Name = "chkCBusEnable"
        Me.chkCBusEnable.Size = New System.Drawing.Size(180, 16)
        Me.chkCBusEnable.TabIndex = 0
        Me.chkCBusEnable.Text = "P150E1E: Enable C-Bus"
        Me.chkCBusEnable.UseVisualStyleBackColor = False
        '
        'lblCBusARMApplicationAddress
        '
        Me.lblCBusARMApplicationAddress.BackColor = System.Drawing.SystemColors.Control
        Me.lblCBusARMApplicationAddress.Location = New System.Drawing.Point(16, 420)
        Me.lblCBusARMApplicationAddress.Name = "lblCBusARMApplicationAddress"
        Me.lblCBusARMApplicationAddress.Size = New System.Drawing.Size(260, 20)
        Me.lblCBusARMApplicationAddress.TabIndex = 21
        Me.lblCBusARMApplicationAddress.Text = "P167E: C-Bus ARM Application Address"
        Me.lblCBusARMApplicationAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCBusARMApplicationAddress
        '
        Me.txtCBusARMApplicationAddress.Location = New System.Drawing.Point(281, 420)
        Me.txtCBusARMApplicationAddress.MaxLength = 2
        Me.txtCBusARMApplicationAddress.Name = "txtCBusARMApplicationAddress"
        Me.txtCBusARMApplicationAddress.Size = New System.Drawing.Size(50, 20)
        Me.txtCBusARMApplicationAddress.TabIndex = 22
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(721, 16)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(98, 44)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 31
        Me.PictureBox1.TabStop = False
        '
        'txtCBusARMArea1GroupAddress
        '
        Me.txtCBusARMArea1GroupAddress.Location = New System.Drawing.Point(281, 444)
        Me.txtCBusARMArea1GroupAddress.MaxLength = 3
        Me.txtCBusARMArea1GroupAddress.Name = "txtCBusARMArea1GroupAddress"
        Me.txtCBusARMArea1GroupAddress.Size = New System.Drawing.Size(50, 20)
        Me.txtCBusARMArea1GroupAddress.TabIndex = 29
        '
        'lblCBusARMArea1GroupAddress
        '
        Me.lblCBusARMArea1GroupAddress.BackColor = System.Drawing.SystemColors.Control
        Me.lblCBusARMArea1GroupAddress.Location = New System.Drawing.Point(16, 444)
        Me.lblCBusARMArea1GroupAddress.Name = "lblCBusARMArea1GroupAddress"
        Me.lblCBusARMArea1GroupAddress.Size = New System.Drawing.Size(260, 20)
        Me.lblCBusARMArea1GroupAddress.TabIndex = 25
        Me.lblCBusARMArea1GroupAddress.Text = "P168E: C-Bus ARM Area 1 Group Address"
        Me.lblCBusARMArea1GroupAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pageR8_R16CBus
        '
        Me.AutoScroll = True
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.txtCBusARMArea1GroupAddress)
        Me.Controls.Add(Me.lblCBusARMArea1GroupAddress)
        Me.Controls.Add(Me.txtCBusARMApplicationAddress)
        Me.Controls.Add(Me.lblCBusARMApplicationAddress)
        Me.Controls.Add(Me.chkCBusEnable)
        Me.Controls.Add(Me.lblCBusIdentity)
        Me.Controls.Add(Me.lblDiallerDiallingMethod)
        Me.Controls.Add(Me.lblCBusEvent)
        Me.Controls.Add(Me.lblDiallerApplicationIdentity)
        Me.Controls.Add(Me.lblCBusFunctionality)
        Me.Name = "pageR8_R16CBus"
        Me.Size = New System.Drawing.Size(800, 600)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtTextBox As System.Windows.Forms.TextBox
    Friend WithEvents cboComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents chkCheckBox As System.Windows.Forms.CheckBox
End Class
