Partial Public Class pageD24Radio
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region "Control Declarations"
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'WARNING: The following Friend Declaration(s) are REQUIRED by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  Do not modify it using the code editor.
    Public WithEvents lblRadioDeviceStatus1 As System.Windows.Forms.Label
    Public WithEvents lblRadioDevice1 As System.Windows.Forms.Label
    Public WithEvents lblRadioDeviceStatus2 As System.Windows.Forms.Label
    Public WithEvents lblRadioDeviceStatus3 As System.Windows.Forms.Label
    Public WithEvents lblRadioDevice2 As System.Windows.Forms.Label
    Public WithEvents lblRadioDeviceStatus4 As System.Windows.Forms.Label
    Public WithEvents lblRadioDevice3 As System.Windows.Forms.Label
    Public WithEvents lblRadioDevice4 As System.Windows.Forms.Label
    Public WithEvents lblRadioDevice5 As System.Windows.Forms.Label
    Public WithEvents lblRadioDeviceStatus5 As System.Windows.Forms.Label
    Public WithEvents lblRadioDeviceStatus7 As System.Windows.Forms.Label
    Public WithEvents lblRadioDeviceStatus6 As System.Windows.Forms.Label
    Public WithEvents lblRadioDeviceStatus8 As System.Windows.Forms.Label
    Public WithEvents lblDeviceSupervision As System.Windows.Forms.Label
    Public WithEvents lblRadioDevice6 As System.Windows.Forms.Label
    Public WithEvents lblRadioDevice7 As System.Windows.Forms.Label
    Public WithEvents lblRadioDevice8 As System.Windows.Forms.Label
    Public WithEvents cmdEraseDevice3 As System.Windows.Forms.Button
    Public WithEvents cmdEraseDevice2 As System.Windows.Forms.Button
    Public WithEvents cmdEraseDevice1 As System.Windows.Forms.Button
    Public WithEvents cmdEraseDevice4 As System.Windows.Forms.Button
    Public WithEvents cmdEraseDevice5 As System.Windows.Forms.Button
    Public WithEvents cmdEraseDevice6 As System.Windows.Forms.Button
    Public WithEvents cmdEraseDevice7 As System.Windows.Forms.Button
    Public WithEvents cmdEraseDevice8 As System.Windows.Forms.Button
    Public WithEvents chkRadioDeviceSupervision1 As System.Windows.Forms.CheckBox
    Public WithEvents chkRadioDeviceSupervision2 As System.Windows.Forms.CheckBox
    Public WithEvents chkRadioDeviceSupervision3 As System.Windows.Forms.CheckBox
    Public WithEvents chkRadioDeviceSupervision4 As System.Windows.Forms.CheckBox
    Public WithEvents chkRadioDeviceSupervision5 As System.Windows.Forms.CheckBox
    Public WithEvents chkRadioDeviceSupervision6 As System.Windows.Forms.CheckBox
    Public WithEvents chkRadioDeviceSupervision7 As System.Windows.Forms.CheckBox
    Public WithEvents chkRadioDeviceSupervision8 As System.Windows.Forms.CheckBox
    Public WithEvents lblRadioKey1 As System.Windows.Forms.Label
    Public WithEvents lblRadioKeyStatus1 As System.Windows.Forms.Label
    Public WithEvents lblRadioKey2 As System.Windows.Forms.Label
    Public WithEvents lblRadioKeyStatus2 As System.Windows.Forms.Label
    Public WithEvents lblRadioKey3 As System.Windows.Forms.Label
    Public WithEvents lblRadioKeyStatus3 As System.Windows.Forms.Label
    Public WithEvents lblRadioKeyStatus4 As System.Windows.Forms.Label
    Public WithEvents lblRadioKey4 As System.Windows.Forms.Label
    Public WithEvents lblRadioKey5 As System.Windows.Forms.Label
    Public WithEvents lblRadioKeyStatus5 As System.Windows.Forms.Label
    Public WithEvents lblRadioKeyStatus6 As System.Windows.Forms.Label
    Public WithEvents lblRadioKeyStatus7 As System.Windows.Forms.Label
    Public WithEvents lblRadioKeyStatus8 As System.Windows.Forms.Label
    Public WithEvents lblRadioKey6 As System.Windows.Forms.Label
    Public WithEvents lblRadioKey7 As System.Windows.Forms.Label
    Public WithEvents lblRadioKey8 As System.Windows.Forms.Label
    Public WithEvents cmdEraseKey3 As System.Windows.Forms.Button
    Public WithEvents cmdEraseKey4 As System.Windows.Forms.Button
    Public WithEvents cmdEraseKey1 As System.Windows.Forms.Button
    Public WithEvents cmdEraseKey2 As System.Windows.Forms.Button
    Public WithEvents cmdEraseKey5 As System.Windows.Forms.Button
    Public WithEvents cmdEraseKey6 As System.Windows.Forms.Button
    Public WithEvents cmdEraseKey7 As System.Windows.Forms.Button
    Public WithEvents cmdEraseKey8 As System.Windows.Forms.Button
    Public WithEvents grpRadioDevices As System.Windows.Forms.GroupBox
    Public WithEvents grpRadioKeys As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents picRadioKey4Button As System.Windows.Forms.PictureBox
    Friend WithEvents picRadioDevices As System.Windows.Forms.PictureBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pageD24Radio))
        Me.grpRadioDevices = New System.Windows.Forms.GroupBox()
        Me.picRadioDevices = New System.Windows.Forms.PictureBox()
        Me.lblRadioDeviceStatus1 = New System.Windows.Forms.Label()
        Me.lblRadioDevice1 = New System.Windows.Forms.Label()
        Me.lblRadioDeviceStatus2 = New System.Windows.Forms.Label()
        Me.lblRadioDeviceStatus3 = New System.Windows.Forms.Label()
        Me.lblRadioDevice2 = New System.Windows.Forms.Label()
        Me.lblRadioDeviceStatus4 = New System.Windows.Forms.Label()
        Me.lblRadioDevice3 = New System.Windows.Forms.Label()
        Me.lblRadioDevice4 = New System.Windows.Forms.Label()
        Me.lblRadioDevice5 = New System.Windows.Forms.Label()
        Me.lblRadioDeviceStatus5 = New System.Windows.Forms.Label()
        Me.lblRadioDeviceStatus7 = New System.Windows.Forms.Label()
        Me.lblRadioDeviceStatus6 = New System.Windows.Forms.Label()
        Me.lblRadioDeviceStatus8 = New System.Windows.Forms.Label()
        Me.lblDeviceSupervision = New System.Windows.Forms.Label()
        Me.lblRadioDevice6 = New System.Windows.Forms.Label()
        Me.lblRadioDevice7 = New System.Windows.Forms.Label()
        Me.lblRadioDevice8 = New System.Windows.Forms.Label()
        Me.cmdEraseDevice3 = New System.Windows.Forms.Button()
        Me.cmdEraseDevice2 = New System.Windows.Forms.Button()
        Me.cmdEraseDevice1 = New System.Windows.Forms.Button()
        Me.cmdEraseDevice4 = New System.Windows.Forms.Button()
        Me.cmdEraseDevice5 = New System.Windows.Forms.Button()
        Me.cmdEraseDevice6 = New System.Windows.Forms.Button()
        Me.cmdEraseDevice7 = New System.Windows.Forms.Button()
        Me.cmdEraseDevice8 = New System.Windows.Forms.Button()
        Me.chkRadioDeviceSupervision1 = New System.Windows.Forms.CheckBox()
        Me.chkRadioDeviceSupervision2 = New System.Windows.Forms.CheckBox()
        Me.chkRadioDeviceSupervision3 = New System.Windows.Forms.CheckBox()
        Me.chkRadioDeviceSupervision4 = New System.Windows.Forms.CheckBox()
        Me.chkRadioDeviceSupervision5 = New System.Windows.Forms.CheckBox()
        Me.chkRadioDeviceSupervision6 = New System.Windows.Forms.CheckBox()
        Me.chkRadioDeviceSupervision7 = New System.Windows.Forms.CheckBox()
        Me.chkRadioDeviceSupervision8 = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.grpRadioKeys = New System.Windows.Forms.GroupBox()
        Me.picRadioKey4Button = New System.Windows.Forms.PictureBox()
        Me.lblRadioKey1 = New System.Windows.Forms.Label()
        Me.lblRadioKeyStatus1 = New System.Windows.Forms.Label()
        Me.lblRadioKey2 = New System.Windows.Forms.Label()
        Me.lblRadioKeyStatus2 = New System.Windows.Forms.Label()
        Me.lblRadioKey3 = New System.Windows.Forms.Label()
        Me.lblRadioKeyStatus3 = New System.Windows.Forms.Label()
        Me.lblRadioKeyStatus4 = New System.Windows.Forms.Label()
        Me.lblRadioKey4 = New System.Windows.Forms.Label()
        Me.lblRadioKey5 = New System.Windows.Forms.Label()
        Me.lblRadioKeyStatus5 = New System.Windows.Forms.Label()
        Me.lblRadioKeyStatus6 = New System.Windows.Forms.Label()
        Me.lblRadioKeyStatus7 = New System.Windows.Forms.Label()
        Me.lblRadioKeyStatus8 = New System.Windows.Forms.Label()
        Me.lblRadioKey6 = New System.Windows.Forms.Label()
        Me.lblRadioKey7 = New System.Windows.Forms.Label()
        Me.lblRadioKey8 = New System.Windows.Forms.Label()
        Me.cmdEraseKey3 = New System.Windows.Forms.Button()
        Me.cmdEraseKey4 = New System.Windows.Forms.Button()
        Me.cmdEraseKey1 = New System.Windows.Forms.Button()
        Me.cmdEraseKey2 = New System.Windows.Forms.Button()
        Me.cmdEraseKey5 = New System.Windows.Forms.Button()
        Me.cmdEraseKey6 = New System.Windows.Forms.Button()
        Me.cmdEraseKey7 = New System.Windows.Forms.Button()
        Me.cmdEraseKey8 = New System.Windows.Forms.Button()
        Me.grpRadioDevices.SuspendLayout()
        CType(Me.picRadioDevices, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpRadioKeys.SuspendLayout()
        CType(Me.picRadioKey4Button, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpRadioDevices
        '
        Me.grpRadioDevices.Controls.Add(Me.picRadioDevices)
        Me.grpRadioDevices.Controls.Add(Me.lblRadioDeviceStatus1)
        Me.grpRadioDevices.Controls.Add(Me.lblRadioDevice1)
        Me.grpRadioDevices.Controls.Add(Me.lblRadioDeviceStatus2)
        Me.grpRadioDevices.Controls.Add(Me.lblRadioDeviceStatus3)
        Me.grpRadioDevices.Controls.Add(Me.lblRadioDevice2)
        Me.grpRadioDevices.Controls.Add(Me.lblRadioDeviceStatus4)
        Me.grpRadioDevices.Controls.Add(Me.lblRadioDevice3)
        Me.grpRadioDevices.Controls.Add(Me.lblRadioDevice4)
        Me.grpRadioDevices.Controls.Add(Me.lblRadioDevice5)
        Me.grpRadioDevices.Controls.Add(Me.lblRadioDeviceStatus5)
        Me.grpRadioDevices.Controls.Add(Me.lblRadioDeviceStatus7)
        Me.grpRadioDevices.Controls.Add(Me.lblRadioDeviceStatus6)
        Me.grpRadioDevices.Controls.Add(Me.lblRadioDeviceStatus8)
        Me.grpRadioDevices.Controls.Add(Me.lblDeviceSupervision)
        Me.grpRadioDevices.Controls.Add(Me.lblRadioDevice6)
        Me.grpRadioDevices.Controls.Add(Me.lblRadioDevice7)
        Me.grpRadioDevices.Controls.Add(Me.lblRadioDevice8)
        Me.grpRadioDevices.Controls.Add(Me.cmdEraseDevice3)
        Me.grpRadioDevices.Controls.Add(Me.cmdEraseDevice2)
        Me.grpRadioDevices.Controls.Add(Me.cmdEraseDevice1)
        Me.grpRadioDevices.Controls.Add(Me.cmdEraseDevice4)
        Me.grpRadioDevices.Controls.Add(Me.cmdEraseDevice5)
        Me.grpRadioDevices.Controls.Add(Me.cmdEraseDevice6)
        Me.grpRadioDevices.Controls.Add(Me.cmdEraseDevice7)
        Me.grpRadioDevices.Controls.Add(Me.cmdEraseDevice8)
        Me.grpRadioDevices.Controls.Add(Me.chkRadioDeviceSupervision1)
        Me.grpRadioDevices.Controls.Add(Me.chkRadioDeviceSupervision2)
        Me.grpRadioDevices.Controls.Add(Me.chkRadioDeviceSupervision3)
        Me.grpRadioDevices.Controls.Add(Me.chkRadioDeviceSupervision4)
        Me.grpRadioDevices.Controls.Add(Me.chkRadioDeviceSupervision5)
        Me.grpRadioDevices.Controls.Add(Me.chkRadioDeviceSupervision6)
        Me.grpRadioDevices.Controls.Add(Me.chkRadioDeviceSupervision7)
        Me.grpRadioDevices.Controls.Add(Me.chkRadioDeviceSupervision8)
        Me.grpRadioDevices.Controls.Add(Me.Label1)
        Me.grpRadioDevices.Location = New System.Drawing.Point(372, 16)
        Me.grpRadioDevices.Name = "grpRadioDevices"
        Me.grpRadioDevices.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grpRadioDevices.Size = New System.Drawing.Size(400, 416)
        Me.grpRadioDevices.TabIndex = 33
        Me.grpRadioDevices.TabStop = False
        Me.grpRadioDevices.Text = "P841E: Radio Devices"
        '
        'picRadioDevices
        '
        Me.picRadioDevices.Image = CType(resources.GetObject("picRadioDevices.Image"), System.Drawing.Image)
        Me.picRadioDevices.Location = New System.Drawing.Point(104, 272)
        Me.picRadioDevices.Name = "picRadioDevices"
        Me.picRadioDevices.Size = New System.Drawing.Size(176, 129)
        Me.picRadioDevices.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picRadioDevices.TabIndex = 39
        Me.picRadioDevices.TabStop = False
        '
        'lblRadioDeviceStatus1
        '
        Me.lblRadioDeviceStatus1.BackColor = System.Drawing.Color.White
        Me.lblRadioDeviceStatus1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRadioDeviceStatus1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRadioDeviceStatus1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRadioDeviceStatus1.Location = New System.Drawing.Point(152, 56)
        Me.lblRadioDeviceStatus1.Name = "lblRadioDeviceStatus1"
        Me.lblRadioDeviceStatus1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRadioDeviceStatus1.Size = New System.Drawing.Size(152, 20)
        Me.lblRadioDeviceStatus1.TabIndex = 4
        Me.lblRadioDeviceStatus1.Text = "Not Programmed"
        Me.lblRadioDeviceStatus1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRadioDevice1
        '
        Me.lblRadioDevice1.BackColor = System.Drawing.SystemColors.Control
        Me.lblRadioDevice1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRadioDevice1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRadioDevice1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRadioDevice1.Location = New System.Drawing.Point(8, 56)
        Me.lblRadioDevice1.Name = "lblRadioDevice1"
        Me.lblRadioDevice1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRadioDevice1.Size = New System.Drawing.Size(136, 20)
        Me.lblRadioDevice1.TabIndex = 3
        Me.lblRadioDevice1.Text = "P841E1E: Radio Device 1"
        Me.lblRadioDevice1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRadioDeviceStatus2
        '
        Me.lblRadioDeviceStatus2.BackColor = System.Drawing.Color.White
        Me.lblRadioDeviceStatus2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRadioDeviceStatus2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRadioDeviceStatus2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRadioDeviceStatus2.Location = New System.Drawing.Point(152, 80)
        Me.lblRadioDeviceStatus2.Name = "lblRadioDeviceStatus2"
        Me.lblRadioDeviceStatus2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRadioDeviceStatus2.Size = New System.Drawing.Size(152, 20)
        Me.lblRadioDeviceStatus2.TabIndex = 13
        Me.lblRadioDeviceStatus2.Text = "Not Programmed"
        Me.lblRadioDeviceStatus2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRadioDeviceStatus3
        '
        Me.lblRadioDeviceStatus3.BackColor = System.Drawing.Color.White
        Me.lblRadioDeviceStatus3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRadioDeviceStatus3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRadioDeviceStatus3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRadioDeviceStatus3.Location = New System.Drawing.Point(152, 104)
        Me.lblRadioDeviceStatus3.Name = "lblRadioDeviceStatus3"
        Me.lblRadioDeviceStatus3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRadioDeviceStatus3.Size = New System.Drawing.Size(152, 20)
        Me.lblRadioDeviceStatus3.TabIndex = 17
        Me.lblRadioDeviceStatus3.Text = "Not Programmed"
        Me.lblRadioDeviceStatus3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRadioDevice2
        '
        Me.lblRadioDevice2.BackColor = System.Drawing.SystemColors.Control
        Me.lblRadioDevice2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRadioDevice2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRadioDevice2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRadioDevice2.Location = New System.Drawing.Point(8, 80)
        Me.lblRadioDevice2.Name = "lblRadioDevice2"
        Me.lblRadioDevice2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRadioDevice2.Size = New System.Drawing.Size(136, 20)
        Me.lblRadioDevice2.TabIndex = 12
        Me.lblRadioDevice2.Text = "P841E2E: Radio Device 2"
        Me.lblRadioDevice2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRadioDeviceStatus4
        '
        Me.lblRadioDeviceStatus4.BackColor = System.Drawing.Color.White
        Me.lblRadioDeviceStatus4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRadioDeviceStatus4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRadioDeviceStatus4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRadioDeviceStatus4.Location = New System.Drawing.Point(152, 128)
        Me.lblRadioDeviceStatus4.Name = "lblRadioDeviceStatus4"
        Me.lblRadioDeviceStatus4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRadioDeviceStatus4.Size = New System.Drawing.Size(152, 20)
        Me.lblRadioDeviceStatus4.TabIndex = 21
        Me.lblRadioDeviceStatus4.Text = "Not Programmed"
        Me.lblRadioDeviceStatus4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRadioDevice3
        '
        Me.lblRadioDevice3.BackColor = System.Drawing.SystemColors.Control
        Me.lblRadioDevice3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRadioDevice3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRadioDevice3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRadioDevice3.Location = New System.Drawing.Point(8, 104)
        Me.lblRadioDevice3.Name = "lblRadioDevice3"
        Me.lblRadioDevice3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRadioDevice3.Size = New System.Drawing.Size(136, 20)
        Me.lblRadioDevice3.TabIndex = 16
        Me.lblRadioDevice3.Text = "P841E3E: Radio Device 3"
        Me.lblRadioDevice3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRadioDevice4
        '
        Me.lblRadioDevice4.BackColor = System.Drawing.SystemColors.Control
        Me.lblRadioDevice4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRadioDevice4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRadioDevice4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRadioDevice4.Location = New System.Drawing.Point(8, 128)
        Me.lblRadioDevice4.Name = "lblRadioDevice4"
        Me.lblRadioDevice4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRadioDevice4.Size = New System.Drawing.Size(136, 20)
        Me.lblRadioDevice4.TabIndex = 20
        Me.lblRadioDevice4.Text = "P841E4E: Radio Device 4"
        Me.lblRadioDevice4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRadioDevice5
        '
        Me.lblRadioDevice5.BackColor = System.Drawing.SystemColors.Control
        Me.lblRadioDevice5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRadioDevice5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRadioDevice5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRadioDevice5.Location = New System.Drawing.Point(8, 152)
        Me.lblRadioDevice5.Name = "lblRadioDevice5"
        Me.lblRadioDevice5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRadioDevice5.Size = New System.Drawing.Size(136, 20)
        Me.lblRadioDevice5.TabIndex = 24
        Me.lblRadioDevice5.Text = "P841E5E: Radio Device 5"
        Me.lblRadioDevice5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRadioDeviceStatus5
        '
        Me.lblRadioDeviceStatus5.BackColor = System.Drawing.Color.White
        Me.lblRadioDeviceStatus5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRadioDeviceStatus5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRadioDeviceStatus5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRadioDeviceStatus5.Location = New System.Drawing.Point(152, 152)
        Me.lblRadioDeviceStatus5.Name = "lblRadioDeviceStatus5"
        Me.lblRadioDeviceStatus5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRadioDeviceStatus5.Size = New System.Drawing.Size(152, 20)
        Me.lblRadioDeviceStatus5.TabIndex = 25
        Me.lblRadioDeviceStatus5.Text = "Not Programmed"
        Me.lblRadioDeviceStatus5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRadioDeviceStatus7
        '
        Me.lblRadioDeviceStatus7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblRadioDeviceStatus7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRadioDeviceStatus7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRadioDeviceStatus7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRadioDeviceStatus7.Location = New System.Drawing.Point(152, 200)
        Me.lblRadioDeviceStatus7.Name = "lblRadioDeviceStatus7"
        Me.lblRadioDeviceStatus7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRadioDeviceStatus7.Size = New System.Drawing.Size(152, 20)
        Me.lblRadioDeviceStatus7.TabIndex = 33
        Me.lblRadioDeviceStatus7.Text = "Not Programmed"
        Me.lblRadioDeviceStatus7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRadioDeviceStatus6
        '
        Me.lblRadioDeviceStatus6.BackColor = System.Drawing.Color.White
        Me.lblRadioDeviceStatus6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRadioDeviceStatus6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRadioDeviceStatus6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRadioDeviceStatus6.Location = New System.Drawing.Point(152, 176)
        Me.lblRadioDeviceStatus6.Name = "lblRadioDeviceStatus6"
        Me.lblRadioDeviceStatus6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRadioDeviceStatus6.Size = New System.Drawing.Size(152, 20)
        Me.lblRadioDeviceStatus6.TabIndex = 29
        Me.lblRadioDeviceStatus6.Text = "Not Programmed"
        Me.lblRadioDeviceStatus6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRadioDeviceStatus8
        '
        Me.lblRadioDeviceStatus8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblRadioDeviceStatus8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRadioDeviceStatus8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRadioDeviceStatus8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRadioDeviceStatus8.Location = New System.Drawing.Point(152, 224)
        Me.lblRadioDeviceStatus8.Name = "lblRadioDeviceStatus8"
        Me.lblRadioDeviceStatus8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRadioDeviceStatus8.Size = New System.Drawing.Size(152, 20)
        Me.lblRadioDeviceStatus8.TabIndex = 37
        Me.lblRadioDeviceStatus8.Text = "Not Programmed"
        Me.lblRadioDeviceStatus8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDeviceSupervision
        '
        Me.lblDeviceSupervision.BackColor = System.Drawing.SystemColors.Control
        Me.lblDeviceSupervision.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDeviceSupervision.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDeviceSupervision.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeviceSupervision.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblDeviceSupervision.Location = New System.Drawing.Point(176, 16)
        Me.lblDeviceSupervision.Name = "lblDeviceSupervision"
        Me.lblDeviceSupervision.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDeviceSupervision.Size = New System.Drawing.Size(176, 16)
        Me.lblDeviceSupervision.TabIndex = 38
        Me.lblDeviceSupervision.Text = "P85E: Enable Device Supervision"
        Me.lblDeviceSupervision.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRadioDevice6
        '
        Me.lblRadioDevice6.BackColor = System.Drawing.SystemColors.Control
        Me.lblRadioDevice6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRadioDevice6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRadioDevice6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRadioDevice6.Location = New System.Drawing.Point(8, 176)
        Me.lblRadioDevice6.Name = "lblRadioDevice6"
        Me.lblRadioDevice6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRadioDevice6.Size = New System.Drawing.Size(136, 20)
        Me.lblRadioDevice6.TabIndex = 28
        Me.lblRadioDevice6.Text = "P841E6E: Radio Device 6"
        Me.lblRadioDevice6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRadioDevice7
        '
        Me.lblRadioDevice7.BackColor = System.Drawing.SystemColors.Control
        Me.lblRadioDevice7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRadioDevice7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRadioDevice7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRadioDevice7.Location = New System.Drawing.Point(8, 200)
        Me.lblRadioDevice7.Name = "lblRadioDevice7"
        Me.lblRadioDevice7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRadioDevice7.Size = New System.Drawing.Size(136, 20)
        Me.lblRadioDevice7.TabIndex = 32
        Me.lblRadioDevice7.Text = "P841E7E: Radio Device 7"
        Me.lblRadioDevice7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRadioDevice8
        '
        Me.lblRadioDevice8.BackColor = System.Drawing.SystemColors.Control
        Me.lblRadioDevice8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRadioDevice8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRadioDevice8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRadioDevice8.Location = New System.Drawing.Point(8, 224)
        Me.lblRadioDevice8.Name = "lblRadioDevice8"
        Me.lblRadioDevice8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRadioDevice8.Size = New System.Drawing.Size(136, 20)
        Me.lblRadioDevice8.TabIndex = 36
        Me.lblRadioDevice8.Text = "P841E8E: Radio Device 8"
        Me.lblRadioDevice8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdEraseDevice3
        '
        Me.cmdEraseDevice3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEraseDevice3.Location = New System.Drawing.Point(336, 104)
        Me.cmdEraseDevice3.Name = "cmdEraseDevice3"
        Me.cmdEraseDevice3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEraseDevice3.Size = New System.Drawing.Size(56, 20)
        Me.cmdEraseDevice3.TabIndex = 13
        Me.cmdEraseDevice3.Tag = "3"
        Me.cmdEraseDevice3.Text = "ERASE"
        Me.cmdEraseDevice3.UseVisualStyleBackColor = True
        '
        'cmdEraseDevice2
        '
        Me.cmdEraseDevice2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEraseDevice2.Location = New System.Drawing.Point(336, 80)
        Me.cmdEraseDevice2.Name = "cmdEraseDevice2"
        Me.cmdEraseDevice2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEraseDevice2.Size = New System.Drawing.Size(56, 20)
        Me.cmdEraseDevice2.TabIndex = 11
        Me.cmdEraseDevice2.Tag = "2"
        Me.cmdEraseDevice2.Text = "ERASE"
        Me.cmdEraseDevice2.UseVisualStyleBackColor = True
        '
        'cmdEraseDevice1
        '
        Me.cmdEraseDevice1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEraseDevice1.Location = New System.Drawing.Point(336, 56)
        Me.cmdEraseDevice1.Name = "cmdEraseDevice1"
        Me.cmdEraseDevice1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEraseDevice1.Size = New System.Drawing.Size(56, 20)
        Me.cmdEraseDevice1.TabIndex = 9
        Me.cmdEraseDevice1.Tag = "1"
        Me.cmdEraseDevice1.Text = "ERASE"
        Me.cmdEraseDevice1.UseVisualStyleBackColor = True
        '
        'cmdEraseDevice4
        '
        Me.cmdEraseDevice4.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEraseDevice4.Location = New System.Drawing.Point(336, 128)
        Me.cmdEraseDevice4.Name = "cmdEraseDevice4"
        Me.cmdEraseDevice4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEraseDevice4.Size = New System.Drawing.Size(56, 20)
        Me.cmdEraseDevice4.TabIndex = 15
        Me.cmdEraseDevice4.Tag = "4"
        Me.cmdEraseDevice4.Text = "ERASE"
        Me.cmdEraseDevice4.UseVisualStyleBackColor = True
        '
        'cmdEraseDevice5
        '
        Me.cmdEraseDevice5.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEraseDevice5.Location = New System.Drawing.Point(336, 152)
        Me.cmdEraseDevice5.Name = "cmdEraseDevice5"
        Me.cmdEraseDevice5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEraseDevice5.Size = New System.Drawing.Size(56, 20)
        Me.cmdEraseDevice5.TabIndex = 17
        Me.cmdEraseDevice5.Tag = "5"
        Me.cmdEraseDevice5.Text = "ERASE"
        Me.cmdEraseDevice5.UseVisualStyleBackColor = True
        '
        'cmdEraseDevice6
        '
        Me.cmdEraseDevice6.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEraseDevice6.Location = New System.Drawing.Point(336, 176)
        Me.cmdEraseDevice6.Name = "cmdEraseDevice6"
        Me.cmdEraseDevice6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEraseDevice6.Size = New System.Drawing.Size(56, 20)
        Me.cmdEraseDevice6.TabIndex = 19
        Me.cmdEraseDevice6.Tag = "6"
        Me.cmdEraseDevice6.Text = "ERASE"
        Me.cmdEraseDevice6.UseVisualStyleBackColor = True
        '
        'cmdEraseDevice7
        '
        Me.cmdEraseDevice7.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEraseDevice7.Location = New System.Drawing.Point(336, 200)
        Me.cmdEraseDevice7.Name = "cmdEraseDevice7"
        Me.cmdEraseDevice7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEraseDevice7.Size = New System.Drawing.Size(56, 20)
        Me.cmdEraseDevice7.TabIndex = 21
        Me.cmdEraseDevice7.Tag = "7"
        Me.cmdEraseDevice7.Text = "ERASE"
        Me.cmdEraseDevice7.UseVisualStyleBackColor = True
        '
        'cmdEraseDevice8
        '
        Me.cmdEraseDevice8.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEraseDevice8.Location = New System.Drawing.Point(336, 224)
        Me.cmdEraseDevice8.Name = "cmdEraseDevice8"
        Me.cmdEraseDevice8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEraseDevice8.Size = New System.Drawing.Size(56, 20)
        Me.cmdEraseDevice8.TabIndex = 23
        Me.cmdEraseDevice8.Tag = "8"
        Me.cmdEraseDevice8.Text = "ERASE"
        Me.cmdEraseDevice8.UseVisualStyleBackColor = True
        '
        'chkRadioDeviceSupervision1
        '
        Me.chkRadioDeviceSupervision1.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkRadioDeviceSupervision1.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkRadioDeviceSupervision1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRadioDeviceSupervision1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRadioDeviceSupervision1.Location = New System.Drawing.Point(312, 56)
        Me.chkRadioDeviceSupervision1.Name = "chkRadioDeviceSupervision1"
        Me.chkRadioDeviceSupervision1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkRadioDeviceSupervision1.Size = New System.Drawing.Size(16, 16)
        Me.chkRadioDeviceSupervision1.TabIndex = 8
        Me.chkRadioDeviceSupervision1.Tag = "1"
        Me.chkRadioDeviceSupervision1.UseVisualStyleBackColor = False
        '
        'chkRadioDeviceSupervision2
        '
        Me.chkRadioDeviceSupervision2.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkRadioDeviceSupervision2.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkRadioDeviceSupervision2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRadioDeviceSupervision2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRadioDeviceSupervision2.Location = New System.Drawing.Point(312, 80)
        Me.chkRadioDeviceSupervision2.Name = "chkRadioDeviceSupervision2"
        Me.chkRadioDeviceSupervision2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkRadioDeviceSupervision2.Size = New System.Drawing.Size(16, 16)
        Me.chkRadioDeviceSupervision2.TabIndex = 10
        Me.chkRadioDeviceSupervision2.Tag = "2"
        Me.chkRadioDeviceSupervision2.UseVisualStyleBackColor = False
        '
        'chkRadioDeviceSupervision3
        '
        Me.chkRadioDeviceSupervision3.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkRadioDeviceSupervision3.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkRadioDeviceSupervision3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRadioDeviceSupervision3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRadioDeviceSupervision3.Location = New System.Drawing.Point(312, 104)
        Me.chkRadioDeviceSupervision3.Name = "chkRadioDeviceSupervision3"
        Me.chkRadioDeviceSupervision3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkRadioDeviceSupervision3.Size = New System.Drawing.Size(16, 16)
        Me.chkRadioDeviceSupervision3.TabIndex = 12
        Me.chkRadioDeviceSupervision3.Tag = "3"
        Me.chkRadioDeviceSupervision3.UseVisualStyleBackColor = False
        '
        'chkRadioDeviceSupervision4
        '
        Me.chkRadioDeviceSupervision4.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkRadioDeviceSupervision4.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkRadioDeviceSupervision4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRadioDeviceSupervision4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRadioDeviceSupervision4.Location = New System.Drawing.Point(312, 128)
        Me.chkRadioDeviceSupervision4.Name = "chkRadioDeviceSupervision4"
        Me.chkRadioDeviceSupervision4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkRadioDeviceSupervision4.Size = New System.Drawing.Size(16, 16)
        Me.chkRadioDeviceSupervision4.TabIndex = 14
        Me.chkRadioDeviceSupervision4.Tag = "4"
        Me.chkRadioDeviceSupervision4.UseVisualStyleBackColor = False
        '
        'chkRadioDeviceSupervision5
        '
        Me.chkRadioDeviceSupervision5.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkRadioDeviceSupervision5.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkRadioDeviceSupervision5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRadioDeviceSupervision5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRadioDeviceSupervision5.Location = New System.Drawing.Point(312, 152)
        Me.chkRadioDeviceSupervision5.Name = "chkRadioDeviceSupervision5"
        Me.chkRadioDeviceSupervision5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkRadioDeviceSupervision5.Size = New System.Drawing.Size(16, 16)
        Me.chkRadioDeviceSupervision5.TabIndex = 16
        Me.chkRadioDeviceSupervision5.Tag = "5"
        Me.chkRadioDeviceSupervision5.UseVisualStyleBackColor = False
        '
        'chkRadioDeviceSupervision6
        '
        Me.chkRadioDeviceSupervision6.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkRadioDeviceSupervision6.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkRadioDeviceSupervision6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRadioDeviceSupervision6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRadioDeviceSupervision6.Location = New System.Drawing.Point(312, 176)
        Me.chkRadioDeviceSupervision6.Name = "chkRadioDeviceSupervision6"
        Me.chkRadioDeviceSupervision6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkRadioDeviceSupervision6.Size = New System.Drawing.Size(16, 16)
        Me.chkRadioDeviceSupervision6.TabIndex = 18
        Me.chkRadioDeviceSupervision6.Tag = "6"
        Me.chkRadioDeviceSupervision6.UseVisualStyleBackColor = False
        '
        'chkRadioDeviceSupervision7
        '
        Me.chkRadioDeviceSupervision7.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkRadioDeviceSupervision7.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkRadioDeviceSupervision7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRadioDeviceSupervision7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRadioDeviceSupervision7.Location = New System.Drawing.Point(312, 200)
        Me.chkRadioDeviceSupervision7.Name = "chkRadioDeviceSupervision7"
        Me.chkRadioDeviceSupervision7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkRadioDeviceSupervision7.Size = New System.Drawing.Size(16, 16)
        Me.chkRadioDeviceSupervision7.TabIndex = 20
        Me.chkRadioDeviceSupervision7.Tag = "7"
        Me.chkRadioDeviceSupervision7.UseVisualStyleBackColor = False
        '
        'chkRadioDeviceSupervision8
        '
        Me.chkRadioDeviceSupervision8.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkRadioDeviceSupervision8.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkRadioDeviceSupervision8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRadioDeviceSupervision8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRadioDeviceSupervision8.Location = New System.Drawing.Point(312, 224)
        Me.chkRadioDeviceSupervision8.Name = "chkRadioDeviceSupervision8"
        Me.chkRadioDeviceSupervision8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkRadioDeviceSupervision8.Size = New System.Drawing.Size(16, 16)
        Me.chkRadioDeviceSupervision8.TabIndex = 22
        Me.chkRadioDeviceSupervision8.Tag = "8"
        Me.chkRadioDeviceSupervision8.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Black
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(318, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(2, 22)
        Me.Label1.TabIndex = 34
        '
        'grpRadioKeys
        '
        Me.grpRadioKeys.Controls.Add(Me.picRadioKey4Button)
        Me.grpRadioKeys.Controls.Add(Me.lblRadioKey1)
        Me.grpRadioKeys.Controls.Add(Me.lblRadioKeyStatus1)
        Me.grpRadioKeys.Controls.Add(Me.lblRadioKey2)
        Me.grpRadioKeys.Controls.Add(Me.lblRadioKeyStatus2)
        Me.grpRadioKeys.Controls.Add(Me.lblRadioKey3)
        Me.grpRadioKeys.Controls.Add(Me.lblRadioKeyStatus3)
        Me.grpRadioKeys.Controls.Add(Me.lblRadioKeyStatus4)
        Me.grpRadioKeys.Controls.Add(Me.lblRadioKey4)
        Me.grpRadioKeys.Controls.Add(Me.lblRadioKey5)
        Me.grpRadioKeys.Controls.Add(Me.lblRadioKeyStatus5)
        Me.grpRadioKeys.Controls.Add(Me.lblRadioKeyStatus6)
        Me.grpRadioKeys.Controls.Add(Me.lblRadioKeyStatus7)
        Me.grpRadioKeys.Controls.Add(Me.lblRadioKeyStatus8)
        Me.grpRadioKeys.Controls.Add(Me.lblRadioKey6)
        Me.grpRadioKeys.Controls.Add(Me.lblRadioKey7)
        Me.grpRadioKeys.Controls.Add(Me.lblRadioKey8)
        Me.grpRadioKeys.Controls.Add(Me.cmdEraseKey3)
        Me.grpRadioKeys.Controls.Add(Me.cmdEraseKey4)
        Me.grpRadioKeys.Controls.Add(Me.cmdEraseKey1)
        Me.grpRadioKeys.Controls.Add(Me.cmdEraseKey2)
        Me.grpRadioKeys.Controls.Add(Me.cmdEraseKey5)
        Me.grpRadioKeys.Controls.Add(Me.cmdEraseKey6)
        Me.grpRadioKeys.Controls.Add(Me.cmdEraseKey7)
        Me.grpRadioKeys.Controls.Add(Me.cmdEraseKey8)
        Me.grpRadioKeys.Location = New System.Drawing.Point(16, 16)
        Me.grpRadioKeys.Name = "grpRadioKeys"
        Me.grpRadioKeys.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grpRadioKeys.Size = New System.Drawing.Size(344, 416)
        Me.grpRadioKeys.TabIndex = 32
        Me.grpRadioKeys.TabStop = False
        Me.grpRadioKeys.Text = "P831E: Radio Keys"
        '
        'picRadioKey4Button
        '
        Me.picRadioKey4Button.Image = CType(resources.GetObject("picRadioKey4Button.Image"), System.Drawing.Image)
        Me.picRadioKey4Button.Location = New System.Drawing.Point(144, 280)
        Me.picRadioKey4Button.Name = "picRadioKey4Button"
        Me.picRadioKey4Button.Size = New System.Drawing.Size(60, 101)
        Me.picRadioKey4Button.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picRadioKey4Button.TabIndex = 36
        Me.picRadioKey4Button.TabStop = False
        '
        'lblRadioKey1
        '
        Me.lblRadioKey1.BackColor = System.Drawing.SystemColors.Control
        Me.lblRadioKey1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRadioKey1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRadioKey1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRadioKey1.Location = New System.Drawing.Point(8, 56)
        Me.lblRadioKey1.Name = "lblRadioKey1"
        Me.lblRadioKey1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRadioKey1.Size = New System.Drawing.Size(120, 20)
        Me.lblRadioKey1.TabIndex = 1
        Me.lblRadioKey1.Text = "P831E1E: Radio Key 1"
        Me.lblRadioKey1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRadioKeyStatus1
        '
        Me.lblRadioKeyStatus1.BackColor = System.Drawing.Color.White
        Me.lblRadioKeyStatus1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRadioKeyStatus1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRadioKeyStatus1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRadioKeyStatus1.Location = New System.Drawing.Point(136, 56)
        Me.lblRadioKeyStatus1.Name = "lblRadioKeyStatus1"
        Me.lblRadioKeyStatus1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRadioKeyStatus1.Size = New System.Drawing.Size(136, 20)
        Me.lblRadioKeyStatus1.TabIndex = 2
        Me.lblRadioKeyStatus1.Text = "Not Programmed"
        Me.lblRadioKeyStatus1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRadioKey2
        '
        Me.lblRadioKey2.BackColor = System.Drawing.SystemColors.Control
        Me.lblRadioKey2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRadioKey2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRadioKey2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRadioKey2.Location = New System.Drawing.Point(8, 80)
        Me.lblRadioKey2.Name = "lblRadioKey2"
        Me.lblRadioKey2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRadioKey2.Size = New System.Drawing.Size(120, 20)
        Me.lblRadioKey2.TabIndex = 10
        Me.lblRadioKey2.Text = "P831E2E: Radio Key 2"
        Me.lblRadioKey2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRadioKeyStatus2
        '
        Me.lblRadioKeyStatus2.BackColor = System.Drawing.Color.White
        Me.lblRadioKeyStatus2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRadioKeyStatus2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRadioKeyStatus2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRadioKeyStatus2.Location = New System.Drawing.Point(136, 80)
        Me.lblRadioKeyStatus2.Name = "lblRadioKeyStatus2"
        Me.lblRadioKeyStatus2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRadioKeyStatus2.Size = New System.Drawing.Size(136, 20)
        Me.lblRadioKeyStatus2.TabIndex = 11
        Me.lblRadioKeyStatus2.Text = "Not Programmed"
        Me.lblRadioKeyStatus2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRadioKey3
        '
        Me.lblRadioKey3.BackColor = System.Drawing.SystemColors.Control
        Me.lblRadioKey3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRadioKey3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRadioKey3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRadioKey3.Location = New System.Drawing.Point(8, 104)
        Me.lblRadioKey3.Name = "lblRadioKey3"
        Me.lblRadioKey3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRadioKey3.Size = New System.Drawing.Size(120, 20)
        Me.lblRadioKey3.TabIndex = 14
        Me.lblRadioKey3.Text = "P831E3E: Radio Key 3"
        Me.lblRadioKey3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRadioKeyStatus3
        '
        Me.lblRadioKeyStatus3.BackColor = System.Drawing.Color.White
        Me.lblRadioKeyStatus3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRadioKeyStatus3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRadioKeyStatus3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRadioKeyStatus3.Location = New System.Drawing.Point(136, 104)
        Me.lblRadioKeyStatus3.Name = "lblRadioKeyStatus3"
        Me.lblRadioKeyStatus3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRadioKeyStatus3.Size = New System.Drawing.Size(136, 20)
        Me.lblRadioKeyStatus3.TabIndex = 15
        Me.lblRadioKeyStatus3.Text = "Not Programmed"
        Me.lblRadioKeyStatus3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRadioKeyStatus4
        '
        Me.lblRadioKeyStatus4.BackColor = System.Drawing.Color.White
        Me.lblRadioKeyStatus4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRadioKeyStatus4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRadioKeyStatus4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRadioKeyStatus4.Location = New System.Drawing.Point(136, 128)
        Me.lblRadioKeyStatus4.Name = "lblRadioKeyStatus4"
        Me.lblRadioKeyStatus4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRadioKeyStatus4.Size = New System.Drawing.Size(136, 20)
        Me.lblRadioKeyStatus4.TabIndex = 19
        Me.lblRadioKeyStatus4.Text = "Not Programmed"
        Me.lblRadioKeyStatus4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRadioKey4
        '
        Me.lblRadioKey4.BackColor = System.Drawing.SystemColors.Control
        Me.lblRadioKey4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRadioKey4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRadioKey4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRadioKey4.Location = New System.Drawing.Point(8, 128)
        Me.lblRadioKey4.Name = "lblRadioKey4"
        Me.lblRadioKey4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRadioKey4.Size = New System.Drawing.Size(120, 20)
        Me.lblRadioKey4.TabIndex = 18
        Me.lblRadioKey4.Text = "P831E4E: Radio Key 4"
        Me.lblRadioKey4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRadioKey5
        '
        Me.lblRadioKey5.BackColor = System.Drawing.SystemColors.Control
        Me.lblRadioKey5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRadioKey5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRadioKey5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRadioKey5.Location = New System.Drawing.Point(8, 152)
        Me.lblRadioKey5.Name = "lblRadioKey5"
        Me.lblRadioKey5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRadioKey5.Size = New System.Drawing.Size(120, 20)
        Me.lblRadioKey5.TabIndex = 22
        Me.lblRadioKey5.Text = "P831E5E: Radio Key 5"
        Me.lblRadioKey5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRadioKeyStatus5
        '
        Me.lblRadioKeyStatus5.BackColor = System.Drawing.Color.White
        Me.lblRadioKeyStatus5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRadioKeyStatus5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRadioKeyStatus5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRadioKeyStatus5.Location = New System.Drawing.Point(136, 152)
        Me.lblRadioKeyStatus5.Name = "lblRadioKeyStatus5"
        Me.lblRadioKeyStatus5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRadioKeyStatus5.Size = New System.Drawing.Size(136, 20)
        Me.lblRadioKeyStatus5.TabIndex = 23
        Me.lblRadioKeyStatus5.Text = "Not Programmed"
        Me.lblRadioKeyStatus5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRadioKeyStatus6
        '
        Me.lblRadioKeyStatus6.BackColor = System.Drawing.Color.White
        Me.lblRadioKeyStatus6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRadioKeyStatus6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRadioKeyStatus6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRadioKeyStatus6.Location = New System.Drawing.Point(136, 176)
        Me.lblRadioKeyStatus6.Name = "lblRadioKeyStatus6"
        Me.lblRadioKeyStatus6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRadioKeyStatus6.Size = New System.Drawing.Size(136, 20)
        Me.lblRadioKeyStatus6.TabIndex = 27
        Me.lblRadioKeyStatus6.Text = "Not Programmed"
        Me.lblRadioKeyStatus6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRadioKeyStatus7
        '
        Me.lblRadioKeyStatus7.BackColor = System.Drawing.Color.White
        Me.lblRadioKeyStatus7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRadioKeyStatus7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRadioKeyStatus7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRadioKeyStatus7.Location = New System.Drawing.Point(136, 200)
        Me.lblRadioKeyStatus7.Name = "lblRadioKeyStatus7"
        Me.lblRadioKeyStatus7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRadioKeyStatus7.Size = New System.Drawing.Size(136, 20)
        Me.lblRadioKeyStatus7.TabIndex = 31
        Me.lblRadioKeyStatus7.Text = "Not Programmed"
        Me.lblRadioKeyStatus7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRadioKeyStatus8
        '
        Me.lblRadioKeyStatus8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblRadioKeyStatus8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRadioKeyStatus8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRadioKeyStatus8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRadioKeyStatus8.Location = New System.Drawing.Point(136, 224)
        Me.lblRadioKeyStatus8.Name = "lblRadioKeyStatus8"
        Me.lblRadioKeyStatus8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRadioKeyStatus8.Size = New System.Drawing.Size(136, 20)
        Me.lblRadioKeyStatus8.TabIndex = 35
        Me.lblRadioKeyStatus8.Text = "Not Programmed"
        Me.lblRadioKeyStatus8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRadioKey6
        '
        Me.lblRadioKey6.BackColor = System.Drawing.SystemColors.Control
        Me.lblRadioKey6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRadioKey6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRadioKey6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRadioKey6.Location = New System.Drawing.Point(8, 176)
        Me.lblRadioKey6.Name = "lblRadioKey6"
        Me.lblRadioKey6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRadioKey6.Size = New System.Drawing.Size(120, 20)
        Me.lblRadioKey6.TabIndex = 26
        Me.lblRadioKey6.Text = "P831E6E: Radio Key 6"
        Me.lblRadioKey6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRadioKey7
        '
        Me.lblRadioKey7.BackColor = System.Drawing.SystemColors.Control
        Me.lblRadioKey7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRadioKey7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRadioKey7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRadioKey7.Location = New System.Drawing.Point(8, 200)
        Me.lblRadioKey7.Name = "lblRadioKey7"
        Me.lblRadioKey7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRadioKey7.Size = New System.Drawing.Size(120, 20)
        Me.lblRadioKey7.TabIndex = 30
        Me.lblRadioKey7.Text = "P831E7E: Radio Key 7"
        Me.lblRadioKey7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRadioKey8
        '
        Me.lblRadioKey8.BackColor = System.Drawing.SystemColors.Control
        Me.lblRadioKey8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRadioKey8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRadioKey8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRadioKey8.Location = New System.Drawing.Point(8, 224)
        Me.lblRadioKey8.Name = "lblRadioKey8"
        Me.lblRadioKey8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRadioKey8.Size = New System.Drawing.Size(120, 20)
        Me.lblRadioKey8.TabIndex = 34
        Me.lblRadioKey8.Text = "P831E8E: Radio Key 8"
        Me.lblRadioKey8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdEraseKey3
        '
        Me.cmdEraseKey3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEraseKey3.Location = New System.Drawing.Point(280, 104)
        Me.cmdEraseKey3.Name = "cmdEraseKey3"
        Me.cmdEraseKey3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEraseKey3.Size = New System.Drawing.Size(56, 20)
        Me.cmdEraseKey3.TabIndex = 2
        Me.cmdEraseKey3.Tag = "3"
        Me.cmdEraseKey3.Text = "ERASE"
        Me.cmdEraseKey3.UseVisualStyleBackColor = True
        '
        'cmdEraseKey4
        '
        Me.cmdEraseKey4.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEraseKey4.Location = New System.Drawing.Point(280, 128)
        Me.cmdEraseKey4.Name = "cmdEraseKey4"
        Me.cmdEraseKey4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEraseKey4.Size = New System.Drawing.Size(56, 20)
        Me.cmdEraseKey4.TabIndex = 3
        Me.cmdEraseKey4.Tag = "4"
        Me.cmdEraseKey4.Text = "ERASE"
        Me.cmdEraseKey4.UseVisualStyleBackColor = True
        '
        'cmdEraseKey1
        '
        Me.cmdEraseKey1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEraseKey1.Location = New System.Drawing.Point(280, 56)
        Me.cmdEraseKey1.Name = "cmdEraseKey1"
        Me.cmdEraseKey1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEraseKey1.Size = New System.Drawing.Size(56, 20)
        Me.cmdEraseKey1.TabIndex = 0
        Me.cmdEraseKey1.Tag = "1"
        Me.cmdEraseKey1.Text = "ERASE"
        Me.cmdEraseKey1.UseVisualStyleBackColor = True
        '
        'cmdEraseKey2
        '
        Me.cmdEraseKey2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEraseKey2.Location = New System.Drawing.Point(280, 80)
        Me.cmdEraseKey2.Name = "cmdEraseKey2"
        Me.cmdEraseKey2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEraseKey2.Size = New System.Drawing.Size(56, 20)
        Me.cmdEraseKey2.TabIndex = 1
        Me.cmdEraseKey2.Tag = "2"
        Me.cmdEraseKey2.Text = "ERASE"
        Me.cmdEraseKey2.UseVisualStyleBackColor = True
        '
        'cmdEraseKey5
        '
        Me.cmdEraseKey5.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEraseKey5.Location = New System.Drawing.Point(280, 152)
        Me.cmdEraseKey5.Name = "cmdEraseKey5"
        Me.cmdEraseKey5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEraseKey5.Size = New System.Drawing.Size(56, 20)
        Me.cmdEraseKey5.TabIndex = 4
        Me.cmdEraseKey5.Tag = "5"
        Me.cmdEraseKey5.Text = "ERASE"
        Me.cmdEraseKey5.UseVisualStyleBackColor = True
        '
        'cmdEraseKey6
        '
        Me.cmdEraseKey6.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEraseKey6.Location = New System.Drawing.Point(280, 176)
        Me.cmdEraseKey6.Name = "cmdEraseKey6"
        Me.cmdEraseKey6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEraseKey6.Size = New System.Drawing.Size(56, 20)
        Me.cmdEraseKey6.TabIndex = 5
        Me.cmdEraseKey6.Tag = "6"
        Me.cmdEraseKey6.Text = "ERASE"
        Me.cmdEraseKey6.UseVisualStyleBackColor = True
        '
        'cmdEraseKey7
        '
        Me.cmdEraseKey7.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEraseKey7.Location = New System.Drawing.Point(280, 200)
        Me.cmdEraseKey7.Name = "cmdEraseKey7"
        Me.cmdEraseKey7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEraseKey7.Size = New System.Drawing.Size(56, 20)
        Me.cmdEraseKey7.TabIndex = 6
        Me.cmdEraseKey7.Tag = "7"
        Me.cmdEraseKey7.Text = "ERASE"
        Me.cmdEraseKey7.UseVisualStyleBackColor = True
        '
        'cmdEraseKey8
        '
        Me.cmdEraseKey8.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEraseKey8.Location = New System.Drawing.Point(280, 224)
        Me.cmdEraseKey8.Name = "cmdEraseKey8"
        Me.cmdEraseKey8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEraseKey8.Size = New System.Drawing.Size(56, 20)
        Me.cmdEraseKey8.TabIndex = 7
        Me.cmdEraseKey8.Tag = "8"
        Me.cmdEraseKey8.Text = "ERASE"
        Me.cmdEraseKey8.UseVisualStyleBackColor = True
        '
        'pageD24Radio
        '
        Me.AutoScroll = True
        Me.Controls.Add(Me.grpRadioDevices)
        Me.Controls.Add(Me.grpRadioKeys)
        Me.Name = "pageD24Radio"
        Me.Size = New System.Drawing.Size(800, 600)
        Me.grpRadioDevices.ResumeLayout(False)
        Me.grpRadioDevices.PerformLayout()
        CType(Me.picRadioDevices, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpRadioKeys.ResumeLayout(False)
        Me.grpRadioKeys.PerformLayout()
        CType(Me.picRadioKey4Button, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
