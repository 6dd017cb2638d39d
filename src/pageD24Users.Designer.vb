<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pageD24Users
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents pnlHeader As System.Windows.Forms.Panel
    Public WithEvents lblUserName As System.Windows.Forms.Label
    Public WithEvents lblUserNumber As System.Windows.Forms.Label
    Public WithEvents lblCodeType As System.Windows.Forms.Label
    Friend WithEvents pnlDetails As System.Windows.Forms.Panel
    Public WithEvents lblCode As System.Windows.Forms.Label
    Public WithEvents btnDefaultUserCodes As System.Windows.Forms.Button
    Friend WithEvents lblDivider As System.Windows.Forms.Label
    Friend WithEvents picKeypad As System.Windows.Forms.PictureBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pageD24Users))
        Me.pnlDetails = New System.Windows.Forms.Panel
        Me.pnlHeader = New System.Windows.Forms.Panel
        Me.lblDivider = New System.Windows.Forms.Label
        Me.lblUserName = New System.Windows.Forms.Label
        Me.btnDefaultUserCodes = New System.Windows.Forms.Button
        Me.lblUserNumber = New System.Windows.Forms.Label
        Me.lblCode = New System.Windows.Forms.Label
        Me.lblCodeType = New System.Windows.Forms.Label
        Me.picKeypad = New System.Windows.Forms.PictureBox
        Me.pnlHeader.SuspendLayout()
        CType(Me.picKeypad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlDetails
        '
        Me.pnlDetails.AutoScroll = True
        Me.pnlDetails.AutoScrollMargin = New System.Drawing.Size(0, 10)
        Me.pnlDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDetails.Location = New System.Drawing.Point(0, 72)
        Me.pnlDetails.Name = "pnlDetails"
        Me.pnlDetails.Size = New System.Drawing.Size(768, 388)
        Me.pnlDetails.TabIndex = 107
        '
        'pnlHeader
        '
        Me.pnlHeader.BackColor = System.Drawing.SystemColors.ControlLight
        Me.pnlHeader.Controls.Add(Me.lblDivider)
        Me.pnlHeader.Controls.Add(Me.lblUserName)
        Me.pnlHeader.Controls.Add(Me.btnDefaultUserCodes)
        Me.pnlHeader.Controls.Add(Me.lblUserNumber)
        Me.pnlHeader.Controls.Add(Me.lblCode)
        Me.pnlHeader.Controls.Add(Me.lblCodeType)
        Me.pnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlHeader.Location = New System.Drawing.Point(0, 0)
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.Size = New System.Drawing.Size(768, 72)
        Me.pnlHeader.TabIndex = 108
        '
        'lblDivider
        '
        Me.lblDivider.BackColor = System.Drawing.Color.Black
        Me.lblDivider.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblDivider.Location = New System.Drawing.Point(0, 71)
        Me.lblDivider.Name = "lblDivider"
        Me.lblDivider.Size = New System.Drawing.Size(768, 1)
        Me.lblDivider.TabIndex = 108
        Me.lblDivider.Text = "Label1"
        '
        'lblUserName
        '
        Me.lblUserName.BackColor = System.Drawing.SystemColors.Control
        Me.lblUserName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblUserName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUserName.Location = New System.Drawing.Point(50, 50)
        Me.lblUserName.Name = "lblUserName"
        Me.lblUserName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUserName.Size = New System.Drawing.Size(120, 16)
        Me.lblUserName.TabIndex = 105
        Me.lblUserName.Text = "Name"
        Me.lblUserName.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnDefaultUserCodes
        '
        Me.btnDefaultUserCodes.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnDefaultUserCodes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDefaultUserCodes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnDefaultUserCodes.Image = My.Resources.Resources.Default16
        Me.btnDefaultUserCodes.Location = New System.Drawing.Point(10, 8)
        Me.btnDefaultUserCodes.Name = "btnDefaultUserCodes"
        Me.btnDefaultUserCodes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnDefaultUserCodes.Size = New System.Drawing.Size(120, 40)
        Me.btnDefaultUserCodes.TabIndex = 103
        Me.btnDefaultUserCodes.Text = "P982E: Default User Codes"
        Me.btnDefaultUserCodes.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnDefaultUserCodes.UseVisualStyleBackColor = True
        '
        'lblUserNumber
        '
        Me.lblUserNumber.BackColor = System.Drawing.SystemColors.Control
        Me.lblUserNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblUserNumber.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUserNumber.Location = New System.Drawing.Point(10, 50)
        Me.lblUserNumber.Name = "lblUserNumber"
        Me.lblUserNumber.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUserNumber.Size = New System.Drawing.Size(30, 16)
        Me.lblUserNumber.TabIndex = 104
        Me.lblUserNumber.Text = "User"
        Me.lblUserNumber.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblCode
        '
        Me.lblCode.BackColor = System.Drawing.SystemColors.Control
        Me.lblCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCode.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCode.Location = New System.Drawing.Point(340, 50)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCode.Size = New System.Drawing.Size(100, 16)
        Me.lblCode.TabIndex = 106
        Me.lblCode.Text = "Code"
        Me.lblCode.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblCodeType
        '
        Me.lblCodeType.BackColor = System.Drawing.SystemColors.Control
        Me.lblCodeType.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCodeType.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCodeType.Location = New System.Drawing.Point(180, 50)
        Me.lblCodeType.Name = "lblCodeType"
        Me.lblCodeType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCodeType.Size = New System.Drawing.Size(140, 16)
        Me.lblCodeType.TabIndex = 107
        Me.lblCodeType.Text = "Code Type"
        Me.lblCodeType.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'picKeypad
        '
        Me.picKeypad.Image = CType(resources.GetObject("picKeypad.Image"), System.Drawing.Image)
        Me.picKeypad.Location = New System.Drawing.Point(500, 110)
        Me.picKeypad.Name = "picKeypad"
        Me.picKeypad.Size = New System.Drawing.Size(185, 309)
        Me.picKeypad.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picKeypad.TabIndex = 1
        Me.picKeypad.TabStop = False
        '
        'pageD24Users
        '
        Me.Controls.Add(Me.picKeypad)
        Me.Controls.Add(Me.pnlDetails)
        Me.Controls.Add(Me.pnlHeader)
        Me.Name = "pageD24Users"
        Me.Size = New System.Drawing.Size(768, 460)
        Me.pnlHeader.ResumeLayout(False)
        CType(Me.picKeypad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtInstallerCode As System.Windows.Forms.TextBox
    Friend WithEvents lblLabel As System.Windows.Forms.Label
    Friend WithEvents txtTextBox As System.Windows.Forms.TextBox
    Friend WithEvents cboComboBox As System.Windows.Forms.ComboBox


End Class
