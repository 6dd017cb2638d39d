Partial Class pageEco8Users
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lblUserArea1 As System.Windows.Forms.Label
    Friend WithEvents lblUserArea2 As System.Windows.Forms.Label
    Friend WithEvents lblUserName As System.Windows.Forms.Label
    Friend WithEvents lblUserNumber As System.Windows.Forms.Label
    Friend WithEvents lblUserCode As System.Windows.Forms.Label
    Friend WithEvents pnlDetails As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pnlHeader As System.Windows.Forms.Panel
    Friend WithEvents picRadioKey4Button As System.Windows.Forms.PictureBox
    Friend WithEvents picKeypad As System.Windows.Forms.PictureBox
    Friend WithEvents lblLineRadioCode As System.Windows.Forms.Label
    Friend WithEvents lblUserRadioCode As System.Windows.Forms.Label
    Friend WithEvents btnClearUserCodes As System.Windows.Forms.Button
    Friend WithEvents Line2 As System.Windows.Forms.Label
    Friend WithEvents Line1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblDivder As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pageEco8Users))
        Me.pnlDetails = New System.Windows.Forms.Panel()
        Me.picKeypad = New System.Windows.Forms.PictureBox()
        Me.picRadioKey4Button = New System.Windows.Forms.PictureBox()
        Me.pnlHeader = New System.Windows.Forms.Panel()
        Me.lblDivder = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Line1 = New System.Windows.Forms.Label()
        Me.btnClearUserCodes = New System.Windows.Forms.Button()
        Me.lblLineRadioCode = New System.Windows.Forms.Label()
        Me.lblUserRadioCode = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblUserCode = New System.Windows.Forms.Label()
        Me.lblUserArea1 = New System.Windows.Forms.Label()
        Me.lblUserArea2 = New System.Windows.Forms.Label()
        Me.lblUserName = New System.Windows.Forms.Label()
        Me.lblUserNumber = New System.Windows.Forms.Label()
        Me.Line2 = New System.Windows.Forms.Label()
        Me.pnlDetails.SuspendLayout()
        CType(Me.picKeypad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRadioKey4Button, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlHeader.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlDetails
        '
        Me.pnlDetails.AutoScroll = True
        Me.pnlDetails.AutoScrollMargin = New System.Drawing.Size(0, 10)
        Me.pnlDetails.Controls.Add(Me.picKeypad)
        Me.pnlDetails.Controls.Add(Me.picRadioKey4Button)
        Me.pnlDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDetails.Location = New System.Drawing.Point(0, 110)
        Me.pnlDetails.Name = "pnlDetails"
        Me.pnlDetails.Size = New System.Drawing.Size(786, 350)
        Me.pnlDetails.TabIndex = 1
        '
        'picKeypad
        '
        Me.picKeypad.Image = CType(resources.GetObject("picKeypad.Image"), System.Drawing.Image)
        Me.picKeypad.Location = New System.Drawing.Point(493, 19)
        Me.picKeypad.Name = "picKeypad"
        Me.picKeypad.Size = New System.Drawing.Size(189, 185)
        Me.picKeypad.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picKeypad.TabIndex = 1
        Me.picKeypad.TabStop = False
        '
        'picRadioKey4Button
        '
        Me.picRadioKey4Button.Image = CType(resources.GetObject("picRadioKey4Button.Image"), System.Drawing.Image)
        Me.picRadioKey4Button.Location = New System.Drawing.Point(555, 222)
        Me.picRadioKey4Button.Name = "picRadioKey4Button"
        Me.picRadioKey4Button.Size = New System.Drawing.Size(60, 101)
        Me.picRadioKey4Button.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picRadioKey4Button.TabIndex = 0
        Me.picRadioKey4Button.TabStop = False
        '
        'pnlHeader
        '
        Me.pnlHeader.BackColor = System.Drawing.SystemColors.ControlLight
        Me.pnlHeader.Controls.Add(Me.lblDivder)
        Me.pnlHeader.Controls.Add(Me.Label5)
        Me.pnlHeader.Controls.Add(Me.Label4)
        Me.pnlHeader.Controls.Add(Me.Label3)
        Me.pnlHeader.Controls.Add(Me.Label2)
        Me.pnlHeader.Controls.Add(Me.Line1)
        Me.pnlHeader.Controls.Add(Me.btnClearUserCodes)
        Me.pnlHeader.Controls.Add(Me.lblLineRadioCode)
        Me.pnlHeader.Controls.Add(Me.lblUserRadioCode)
        Me.pnlHeader.Controls.Add(Me.Label1)
        Me.pnlHeader.Controls.Add(Me.lblUserCode)
        Me.pnlHeader.Controls.Add(Me.lblUserArea1)
        Me.pnlHeader.Controls.Add(Me.lblUserArea2)
        Me.pnlHeader.Controls.Add(Me.lblUserName)
        Me.pnlHeader.Controls.Add(Me.lblUserNumber)
        Me.pnlHeader.Controls.Add(Me.Line2)
        Me.pnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlHeader.Location = New System.Drawing.Point(0, 0)
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.Size = New System.Drawing.Size(786, 110)
        Me.pnlHeader.TabIndex = 0
        '
        'lblDivder
        '
        Me.lblDivder.BackColor = System.Drawing.Color.Black
        Me.lblDivder.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblDivder.Location = New System.Drawing.Point(0, 109)
        Me.lblDivder.Name = "lblDivder"
        Me.lblDivder.Size = New System.Drawing.Size(786, 1)
        Me.lblDivder.TabIndex = 25
        Me.lblDivder.Text = "Divider"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Black
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(390, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(2, 85)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "Label6"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Black
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(370, 45)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(2, 65)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "Label6"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(180, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(220, 16)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "P11E-P25E 4E: Code Only Arm"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(180, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(200, 16)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "P11E-P25E 3E: Arm Only"
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.Color.Black
        Me.Line1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line1.Location = New System.Drawing.Point(330, 85)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(2, 25)
        Me.Line1.TabIndex = 20
        Me.Line1.Text = "Label12"
        '
        'btnClearUserCodes
        '
        Me.btnClearUserCodes.Image = My.Resources.Default16
        Me.btnClearUserCodes.Location = New System.Drawing.Point(10, 10)
        Me.btnClearUserCodes.Name = "btnClearUserCodes"
        Me.btnClearUserCodes.Size = New System.Drawing.Size(120, 40)
        Me.btnClearUserCodes.TabIndex = 18
        Me.btnClearUserCodes.Text = "P98: Clear User Codes"
        Me.btnClearUserCodes.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnClearUserCodes.UseVisualStyleBackColor = True
        '
        'lblLineRadioCode
        '
        Me.lblLineRadioCode.BackColor = System.Drawing.Color.Black
        Me.lblLineRadioCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLineRadioCode.Location = New System.Drawing.Point(420, 85)
        Me.lblLineRadioCode.Name = "lblLineRadioCode"
        Me.lblLineRadioCode.Size = New System.Drawing.Size(2, 25)
        Me.lblLineRadioCode.TabIndex = 14
        Me.lblLineRadioCode.Text = "Label9"
        '
        'lblUserRadioCode
        '
        Me.lblUserRadioCode.BackColor = System.Drawing.SystemColors.Control
        Me.lblUserRadioCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblUserRadioCode.Location = New System.Drawing.Point(410, 70)
        Me.lblUserRadioCode.Name = "lblUserRadioCode"
        Me.lblUserRadioCode.Size = New System.Drawing.Size(140, 16)
        Me.lblUserRadioCode.TabIndex = 6
        Me.lblUserRadioCode.Text = "P09E-P10E: Radio Code"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(440, 90)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 16)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "User"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUserCode
        '
        Me.lblUserCode.BackColor = System.Drawing.SystemColors.Control
        Me.lblUserCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblUserCode.Location = New System.Drawing.Point(180, 90)
        Me.lblUserCode.Name = "lblUserCode"
        Me.lblUserCode.Size = New System.Drawing.Size(126, 16)
        Me.lblUserCode.TabIndex = 2
        Me.lblUserCode.Text = "User Code"
        Me.lblUserCode.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblUserArea1
        '
        Me.lblUserArea1.BackColor = System.Drawing.SystemColors.Control
        Me.lblUserArea1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblUserArea1.Location = New System.Drawing.Point(180, 70)
        Me.lblUserArea1.Name = "lblUserArea1"
        Me.lblUserArea1.Size = New System.Drawing.Size(160, 16)
        Me.lblUserArea1.TabIndex = 3
        Me.lblUserArea1.Text = "P47E-P48E: Area 1"
        '
        'lblUserArea2
        '
        Me.lblUserArea2.BackColor = System.Drawing.SystemColors.Control
        Me.lblUserArea2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblUserArea2.Location = New System.Drawing.Point(180, 50)
        Me.lblUserArea2.Name = "lblUserArea2"
        Me.lblUserArea2.Size = New System.Drawing.Size(180, 16)
        Me.lblUserArea2.TabIndex = 4
        Me.lblUserArea2.Text = "P49E-P50E: Area 2"
        '
        'lblUserName
        '
        Me.lblUserName.BackColor = System.Drawing.SystemColors.Control
        Me.lblUserName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblUserName.Location = New System.Drawing.Point(50, 90)
        Me.lblUserName.Name = "lblUserName"
        Me.lblUserName.Size = New System.Drawing.Size(120, 16)
        Me.lblUserName.TabIndex = 1
        Me.lblUserName.Text = "User Name"
        Me.lblUserName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUserNumber
        '
        Me.lblUserNumber.BackColor = System.Drawing.SystemColors.Control
        Me.lblUserNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblUserNumber.Location = New System.Drawing.Point(10, 90)
        Me.lblUserNumber.Name = "lblUserNumber"
        Me.lblUserNumber.Size = New System.Drawing.Size(32, 16)
        Me.lblUserNumber.TabIndex = 0
        Me.lblUserNumber.Text = "User"
        Me.lblUserNumber.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.Color.Black
        Me.Line2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line2.Location = New System.Drawing.Point(350, 65)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(2, 45)
        Me.Line2.TabIndex = 11
        Me.Line2.Text = "Label6"
        '
        'pageEco8Users
        '
        Me.Controls.Add(Me.pnlDetails)
        Me.Controls.Add(Me.pnlHeader)
        Me.Name = "pageEco8Users"
        Me.Size = New System.Drawing.Size(786, 460)
        Me.pnlDetails.ResumeLayout(False)
        Me.pnlDetails.PerformLayout()
        CType(Me.picKeypad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRadioKey4Button, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlHeader.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
