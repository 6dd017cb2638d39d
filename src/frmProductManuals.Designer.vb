<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProductManuals
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.picECO8xUserManualV1_4 = New System.Windows.Forms.PictureBox
        Me.picECO8xInstallerManualV1_5 = New System.Windows.Forms.PictureBox
        Me.picD8xD16xUserManualV5_6 = New System.Windows.Forms.PictureBox
        Me.picD8xD16xInstallerManualV5_6 = New System.Windows.Forms.PictureBox
        Me.picD24InstallerManualV1_9 = New System.Windows.Forms.PictureBox
        Me.picD24UserManualV2_0 = New System.Windows.Forms.PictureBox
        Me.picR16UserManualV1_0 = New System.Windows.Forms.PictureBox
        Me.picR16InstallerManualV1_0 = New System.Windows.Forms.PictureBox
        Me.PictureBox9 = New System.Windows.Forms.PictureBox
        Me.picGetAdobeReader = New System.Windows.Forms.PictureBox
        Me.lblGetAdobeReader = New System.Windows.Forms.Label
        Me.picD8xD16xUserManualV6_2 = New System.Windows.Forms.PictureBox
        Me.picD8xD16xInstallerManualV6_2 = New System.Windows.Forms.PictureBox
        Me.picD8xD16xUserManualNavV8_0 = New System.Windows.Forms.PictureBox
        Me.picD8xD16xUserManualV7_8 = New System.Windows.Forms.PictureBox
        Me.picD8xD16xInstallerManualV7_8 = New System.Windows.Forms.PictureBox
        Me.picD8xD16xUserManualV8_0 = New System.Windows.Forms.PictureBox
        Me.picD8xD16xInstallerManualV8_0 = New System.Windows.Forms.PictureBox
        Me.lklD8xD16xUserManualV8_0 = New System.Windows.Forms.LinkLabel
        Me.lklD8xD16xInstallerManualV8_0 = New System.Windows.Forms.LinkLabel
        Me.lklD8xD16xUserManualV7_8 = New System.Windows.Forms.LinkLabel
        Me.lklD8xD16xUserManualV6_2 = New System.Windows.Forms.LinkLabel
        Me.lklD8xD16xUserManualV5_6 = New System.Windows.Forms.LinkLabel
        Me.lklD8xD16xInstallerManualV7_8 = New System.Windows.Forms.LinkLabel
        Me.lklD8xD16xInstallerManualV6_2 = New System.Windows.Forms.LinkLabel
        Me.lklD8xD16xInstallerManualV5_6 = New System.Windows.Forms.LinkLabel
        Me.lklECO8xUserManualV1_4 = New System.Windows.Forms.LinkLabel
        Me.lklECO8xInstallerManualV1_5 = New System.Windows.Forms.LinkLabel
        Me.lklD24UserManualV2_0 = New System.Windows.Forms.LinkLabel
        Me.lklR16UserManualV1_0 = New System.Windows.Forms.LinkLabel
        Me.lklD24InstallerManualV1_9 = New System.Windows.Forms.LinkLabel
        Me.lklR16InstallerManualV1_0 = New System.Windows.Forms.LinkLabel
        Me.picD8xD16xUserManualNavV7_8 = New System.Windows.Forms.PictureBox
        Me.lklD8xD16xUserManualNavV7_8 = New System.Windows.Forms.LinkLabel
        Me.lklD8xD16xUserManualNavV8_0 = New System.Windows.Forms.LinkLabel
        Me.lklD8xD16xUserManualNavV10_0 = New System.Windows.Forms.LinkLabel
        Me.lklD8xD16xInstallerManualV10_0 = New System.Windows.Forms.LinkLabel
        Me.lklD8xD16xUserManualV10_0 = New System.Windows.Forms.LinkLabel
        Me.picD8xD16xUserManualV10_0 = New System.Windows.Forms.PictureBox
        Me.picD8xD16xInstallerManualV10_0 = New System.Windows.Forms.PictureBox
        Me.picD8xD16xUserManualNavV10_0 = New System.Windows.Forms.PictureBox
        CType(Me.picECO8xUserManualV1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picECO8xInstallerManualV1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picD8xD16xUserManualV5_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picD8xD16xInstallerManualV5_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picD24InstallerManualV1_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picD24UserManualV2_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picR16UserManualV1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picR16InstallerManualV1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGetAdobeReader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picD8xD16xUserManualV6_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picD8xD16xInstallerManualV6_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picD8xD16xUserManualNavV8_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picD8xD16xUserManualV7_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picD8xD16xInstallerManualV7_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picD8xD16xUserManualV8_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picD8xD16xInstallerManualV8_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picD8xD16xUserManualNavV7_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picD8xD16xUserManualV10_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picD8xD16xInstallerManualV10_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picD8xD16xUserManualNavV10_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(20, 152)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(152, 20)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "D8 / D16 Manuals"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(20, 72)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(128, 20)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "ECO8 Manuals"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(20, 441)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(114, 20)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "D24 Manuals"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(20, 521)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(114, 20)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "R16 Manuals"
        '
        'picECO8xUserManualV1_4
        '
        Me.picECO8xUserManualV1_4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picECO8xUserManualV1_4.Image = Global.TalleLix.My.Resources.Resources.pdf24
        Me.picECO8xUserManualV1_4.Location = New System.Drawing.Point(32, 96)
        Me.picECO8xUserManualV1_4.Name = "picECO8xUserManualV1_4"
        Me.picECO8xUserManualV1_4.Size = New System.Drawing.Size(24, 24)
        Me.picECO8xUserManualV1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picECO8xUserManualV1_4.TabIndex = 16
        Me.picECO8xUserManualV1_4.TabStop = False
        '
        'picECO8xInstallerManualV1_5
        '
        Me.picECO8xInstallerManualV1_5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picECO8xInstallerManualV1_5.Image = Global.TalleLix.My.Resources.Resources.pdf24
        Me.picECO8xInstallerManualV1_5.Location = New System.Drawing.Point(380, 96)
        Me.picECO8xInstallerManualV1_5.Name = "picECO8xInstallerManualV1_5"
        Me.picECO8xInstallerManualV1_5.Size = New System.Drawing.Size(24, 24)
        Me.picECO8xInstallerManualV1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picECO8xInstallerManualV1_5.TabIndex = 17
        Me.picECO8xInstallerManualV1_5.TabStop = False
        '
        'picD8xD16xUserManualV5_6
        '
        Me.picD8xD16xUserManualV5_6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picD8xD16xUserManualV5_6.Image = Global.TalleLix.My.Resources.Resources.pdf24
        Me.picD8xD16xUserManualV5_6.Location = New System.Drawing.Point(32, 385)
        Me.picD8xD16xUserManualV5_6.Name = "picD8xD16xUserManualV5_6"
        Me.picD8xD16xUserManualV5_6.Size = New System.Drawing.Size(24, 24)
        Me.picD8xD16xUserManualV5_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picD8xD16xUserManualV5_6.TabIndex = 18
        Me.picD8xD16xUserManualV5_6.TabStop = False
        '
        'picD8xD16xInstallerManualV5_6
        '
        Me.picD8xD16xInstallerManualV5_6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picD8xD16xInstallerManualV5_6.Image = Global.TalleLix.My.Resources.Resources.pdf24
        Me.picD8xD16xInstallerManualV5_6.Location = New System.Drawing.Point(380, 385)
        Me.picD8xD16xInstallerManualV5_6.Name = "picD8xD16xInstallerManualV5_6"
        Me.picD8xD16xInstallerManualV5_6.Size = New System.Drawing.Size(24, 24)
        Me.picD8xD16xInstallerManualV5_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picD8xD16xInstallerManualV5_6.TabIndex = 19
        Me.picD8xD16xInstallerManualV5_6.TabStop = False
        '
        'picD24InstallerManualV1_9
        '
        Me.picD24InstallerManualV1_9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picD24InstallerManualV1_9.Image = Global.TalleLix.My.Resources.Resources.pdf24
        Me.picD24InstallerManualV1_9.Location = New System.Drawing.Point(380, 465)
        Me.picD24InstallerManualV1_9.Name = "picD24InstallerManualV1_9"
        Me.picD24InstallerManualV1_9.Size = New System.Drawing.Size(24, 24)
        Me.picD24InstallerManualV1_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picD24InstallerManualV1_9.TabIndex = 20
        Me.picD24InstallerManualV1_9.TabStop = False
        '
        'picD24UserManualV2_0
        '
        Me.picD24UserManualV2_0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picD24UserManualV2_0.Image = Global.TalleLix.My.Resources.Resources.pdf24
        Me.picD24UserManualV2_0.Location = New System.Drawing.Point(32, 465)
        Me.picD24UserManualV2_0.Name = "picD24UserManualV2_0"
        Me.picD24UserManualV2_0.Size = New System.Drawing.Size(24, 24)
        Me.picD24UserManualV2_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picD24UserManualV2_0.TabIndex = 21
        Me.picD24UserManualV2_0.TabStop = False
        '
        'picR16UserManualV1_0
        '
        Me.picR16UserManualV1_0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picR16UserManualV1_0.Image = Global.TalleLix.My.Resources.Resources.pdf24
        Me.picR16UserManualV1_0.Location = New System.Drawing.Point(32, 545)
        Me.picR16UserManualV1_0.Name = "picR16UserManualV1_0"
        Me.picR16UserManualV1_0.Size = New System.Drawing.Size(24, 24)
        Me.picR16UserManualV1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picR16UserManualV1_0.TabIndex = 22
        Me.picR16UserManualV1_0.TabStop = False
        '
        'picR16InstallerManualV1_0
        '
        Me.picR16InstallerManualV1_0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picR16InstallerManualV1_0.Image = Global.TalleLix.My.Resources.Resources.pdf24
        Me.picR16InstallerManualV1_0.Location = New System.Drawing.Point(380, 545)
        Me.picR16InstallerManualV1_0.Name = "picR16InstallerManualV1_0"
        Me.picR16InstallerManualV1_0.Size = New System.Drawing.Size(24, 24)
        Me.picR16InstallerManualV1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picR16InstallerManualV1_0.TabIndex = 23
        Me.picR16InstallerManualV1_0.TabStop = False
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = Global.TalleLix.My.Resources.Resources.ZenritroLogo200
        Me.PictureBox9.Location = New System.Drawing.Point(24, 8)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(200, 50)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox9.TabIndex = 24
        Me.PictureBox9.TabStop = False
        '
        'picGetAdobeReader
        '
        Me.picGetAdobeReader.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picGetAdobeReader.Image = Global.TalleLix.My.Resources.Resources.GetAdobeReader
        Me.picGetAdobeReader.Location = New System.Drawing.Point(24, 609)
        Me.picGetAdobeReader.Name = "picGetAdobeReader"
        Me.picGetAdobeReader.Size = New System.Drawing.Size(156, 37)
        Me.picGetAdobeReader.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picGetAdobeReader.TabIndex = 25
        Me.picGetAdobeReader.TabStop = False
        '
        'lblGetAdobeReader
        '
        Me.lblGetAdobeReader.AutoSize = True
        Me.lblGetAdobeReader.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblGetAdobeReader.Location = New System.Drawing.Point(186, 622)
        Me.lblGetAdobeReader.Name = "lblGetAdobeReader"
        Me.lblGetAdobeReader.Size = New System.Drawing.Size(167, 13)
        Me.lblGetAdobeReader.TabIndex = 26
        Me.lblGetAdobeReader.Text = "All manuals require Adobe Reader"
        '
        'picD8xD16xUserManualV6_2
        '
        Me.picD8xD16xUserManualV6_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picD8xD16xUserManualV6_2.Image = Global.TalleLix.My.Resources.Resources.pdf24
        Me.picD8xD16xUserManualV6_2.Location = New System.Drawing.Point(32, 355)
        Me.picD8xD16xUserManualV6_2.Name = "picD8xD16xUserManualV6_2"
        Me.picD8xD16xUserManualV6_2.Size = New System.Drawing.Size(24, 24)
        Me.picD8xD16xUserManualV6_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picD8xD16xUserManualV6_2.TabIndex = 34
        Me.picD8xD16xUserManualV6_2.TabStop = False
        '
        'picD8xD16xInstallerManualV6_2
        '
        Me.picD8xD16xInstallerManualV6_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picD8xD16xInstallerManualV6_2.Image = Global.TalleLix.My.Resources.Resources.pdf24
        Me.picD8xD16xInstallerManualV6_2.Location = New System.Drawing.Point(380, 355)
        Me.picD8xD16xInstallerManualV6_2.Name = "picD8xD16xInstallerManualV6_2"
        Me.picD8xD16xInstallerManualV6_2.Size = New System.Drawing.Size(24, 24)
        Me.picD8xD16xInstallerManualV6_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picD8xD16xInstallerManualV6_2.TabIndex = 32
        Me.picD8xD16xInstallerManualV6_2.TabStop = False
        '
        'picD8xD16xUserManualNavV8_0
        '
        Me.picD8xD16xUserManualNavV8_0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picD8xD16xUserManualNavV8_0.Image = Global.TalleLix.My.Resources.Resources.pdf24
        Me.picD8xD16xUserManualNavV8_0.Location = New System.Drawing.Point(32, 235)
        Me.picD8xD16xUserManualNavV8_0.Name = "picD8xD16xUserManualNavV8_0"
        Me.picD8xD16xUserManualNavV8_0.Size = New System.Drawing.Size(24, 24)
        Me.picD8xD16xUserManualNavV8_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picD8xD16xUserManualNavV8_0.TabIndex = 36
        Me.picD8xD16xUserManualNavV8_0.TabStop = False
        '
        'picD8xD16xUserManualV7_8
        '
        Me.picD8xD16xUserManualV7_8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picD8xD16xUserManualV7_8.Image = Global.TalleLix.My.Resources.Resources.pdf24
        Me.picD8xD16xUserManualV7_8.Location = New System.Drawing.Point(32, 325)
        Me.picD8xD16xUserManualV7_8.Name = "picD8xD16xUserManualV7_8"
        Me.picD8xD16xUserManualV7_8.Size = New System.Drawing.Size(24, 24)
        Me.picD8xD16xUserManualV7_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picD8xD16xUserManualV7_8.TabIndex = 40
        Me.picD8xD16xUserManualV7_8.TabStop = False
        '
        'picD8xD16xInstallerManualV7_8
        '
        Me.picD8xD16xInstallerManualV7_8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picD8xD16xInstallerManualV7_8.Image = Global.TalleLix.My.Resources.Resources.pdf24
        Me.picD8xD16xInstallerManualV7_8.Location = New System.Drawing.Point(380, 325)
        Me.picD8xD16xInstallerManualV7_8.Name = "picD8xD16xInstallerManualV7_8"
        Me.picD8xD16xInstallerManualV7_8.Size = New System.Drawing.Size(24, 24)
        Me.picD8xD16xInstallerManualV7_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picD8xD16xInstallerManualV7_8.TabIndex = 38
        Me.picD8xD16xInstallerManualV7_8.TabStop = False
        '
        'picD8xD16xUserManualV8_0
        '
        Me.picD8xD16xUserManualV8_0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picD8xD16xUserManualV8_0.Image = Global.TalleLix.My.Resources.Resources.pdf24
        Me.picD8xD16xUserManualV8_0.Location = New System.Drawing.Point(32, 265)
        Me.picD8xD16xUserManualV8_0.Name = "picD8xD16xUserManualV8_0"
        Me.picD8xD16xUserManualV8_0.Size = New System.Drawing.Size(24, 24)
        Me.picD8xD16xUserManualV8_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picD8xD16xUserManualV8_0.TabIndex = 44
        Me.picD8xD16xUserManualV8_0.TabStop = False
        '
        'picD8xD16xInstallerManualV8_0
        '
        Me.picD8xD16xInstallerManualV8_0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picD8xD16xInstallerManualV8_0.Image = Global.TalleLix.My.Resources.Resources.pdf24
        Me.picD8xD16xInstallerManualV8_0.Location = New System.Drawing.Point(380, 265)
        Me.picD8xD16xInstallerManualV8_0.Name = "picD8xD16xInstallerManualV8_0"
        Me.picD8xD16xInstallerManualV8_0.Size = New System.Drawing.Size(24, 24)
        Me.picD8xD16xInstallerManualV8_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picD8xD16xInstallerManualV8_0.TabIndex = 42
        Me.picD8xD16xInstallerManualV8_0.TabStop = False
        '
        'lklD8xD16xUserManualV8_0
        '
        Me.lklD8xD16xUserManualV8_0.AutoSize = True
        Me.lklD8xD16xUserManualV8_0.LinkArea = New System.Windows.Forms.LinkArea(0, 45)
        Me.lklD8xD16xUserManualV8_0.Location = New System.Drawing.Point(62, 271)
        Me.lklD8xD16xUserManualV8_0.Name = "lklD8xD16xUserManualV8_0"
        Me.lklD8xD16xUserManualV8_0.Size = New System.Drawing.Size(249, 13)
        Me.lklD8xD16xUserManualV8_0.TabIndex = 45
        Me.lklD8xD16xUserManualV8_0.TabStop = True
        Me.lklD8xD16xUserManualV8_0.Text = "D8x/D16x Deluxe User Manual - LCD Keypad V8.0"
        '
        'lklD8xD16xInstallerManualV8_0
        '
        Me.lklD8xD16xInstallerManualV8_0.AutoSize = True
        Me.lklD8xD16xInstallerManualV8_0.LinkArea = New System.Windows.Forms.LinkArea(0, 40)
        Me.lklD8xD16xInstallerManualV8_0.Location = New System.Drawing.Point(413, 271)
        Me.lklD8xD16xInstallerManualV8_0.Name = "lklD8xD16xInstallerManualV8_0"
        Me.lklD8xD16xInstallerManualV8_0.Size = New System.Drawing.Size(208, 13)
        Me.lklD8xD16xInstallerManualV8_0.TabIndex = 46
        Me.lklD8xD16xInstallerManualV8_0.TabStop = True
        Me.lklD8xD16xInstallerManualV8_0.Text = "D8x/D16x Deluxe Installation Manual V8.0"
        '
        'lklD8xD16xUserManualV7_8
        '
        Me.lklD8xD16xUserManualV7_8.AutoSize = True
        Me.lklD8xD16xUserManualV7_8.LinkArea = New System.Windows.Forms.LinkArea(0, 38)
        Me.lklD8xD16xUserManualV7_8.Location = New System.Drawing.Point(62, 331)
        Me.lklD8xD16xUserManualV7_8.Name = "lklD8xD16xUserManualV7_8"
        Me.lklD8xD16xUserManualV7_8.Size = New System.Drawing.Size(213, 13)
        Me.lklD8xD16xUserManualV7_8.TabIndex = 47
        Me.lklD8xD16xUserManualV7_8.TabStop = True
        Me.lklD8xD16xUserManualV7_8.Text = "D8x/D16x User Manual - LCD Keypad V7.8"
        '
        'lklD8xD16xUserManualV6_2
        '
        Me.lklD8xD16xUserManualV6_2.AutoSize = True
        Me.lklD8xD16xUserManualV6_2.LinkArea = New System.Windows.Forms.LinkArea(0, 38)
        Me.lklD8xD16xUserManualV6_2.Location = New System.Drawing.Point(62, 361)
        Me.lklD8xD16xUserManualV6_2.Name = "lklD8xD16xUserManualV6_2"
        Me.lklD8xD16xUserManualV6_2.Size = New System.Drawing.Size(213, 13)
        Me.lklD8xD16xUserManualV6_2.TabIndex = 52
        Me.lklD8xD16xUserManualV6_2.TabStop = True
        Me.lklD8xD16xUserManualV6_2.Text = "D8x/D16x User Manual - LCD Keypad V6.2"
        '
        'lklD8xD16xUserManualV5_6
        '
        Me.lklD8xD16xUserManualV5_6.AutoSize = True
        Me.lklD8xD16xUserManualV5_6.LinkArea = New System.Windows.Forms.LinkArea(0, 38)
        Me.lklD8xD16xUserManualV5_6.Location = New System.Drawing.Point(62, 391)
        Me.lklD8xD16xUserManualV5_6.Name = "lklD8xD16xUserManualV5_6"
        Me.lklD8xD16xUserManualV5_6.Size = New System.Drawing.Size(213, 13)
        Me.lklD8xD16xUserManualV5_6.TabIndex = 53
        Me.lklD8xD16xUserManualV5_6.TabStop = True
        Me.lklD8xD16xUserManualV5_6.Text = "D8x/D16x User Manual - LCD Keypad V5.6"
        '
        'lklD8xD16xInstallerManualV7_8
        '
        Me.lklD8xD16xInstallerManualV7_8.AutoSize = True
        Me.lklD8xD16xInstallerManualV7_8.LinkArea = New System.Windows.Forms.LinkArea(0, 33)
        Me.lklD8xD16xInstallerManualV7_8.Location = New System.Drawing.Point(413, 331)
        Me.lklD8xD16xInstallerManualV7_8.Name = "lklD8xD16xInstallerManualV7_8"
        Me.lklD8xD16xInstallerManualV7_8.Size = New System.Drawing.Size(172, 13)
        Me.lklD8xD16xInstallerManualV7_8.TabIndex = 54
        Me.lklD8xD16xInstallerManualV7_8.TabStop = True
        Me.lklD8xD16xInstallerManualV7_8.Text = "D8x/D16x Installation Manual V7.8"
        '
        'lklD8xD16xInstallerManualV6_2
        '
        Me.lklD8xD16xInstallerManualV6_2.AutoSize = True
        Me.lklD8xD16xInstallerManualV6_2.LinkArea = New System.Windows.Forms.LinkArea(0, 33)
        Me.lklD8xD16xInstallerManualV6_2.Location = New System.Drawing.Point(413, 361)
        Me.lklD8xD16xInstallerManualV6_2.Name = "lklD8xD16xInstallerManualV6_2"
        Me.lklD8xD16xInstallerManualV6_2.Size = New System.Drawing.Size(172, 13)
        Me.lklD8xD16xInstallerManualV6_2.TabIndex = 55
        Me.lklD8xD16xInstallerManualV6_2.TabStop = True
        Me.lklD8xD16xInstallerManualV6_2.Text = "D8x/D16x Installation Manual V6.2"
        '
        'lklD8xD16xInstallerManualV5_6
        '
        Me.lklD8xD16xInstallerManualV5_6.AutoSize = True
        Me.lklD8xD16xInstallerManualV5_6.LinkArea = New System.Windows.Forms.LinkArea(0, 33)
        Me.lklD8xD16xInstallerManualV5_6.Location = New System.Drawing.Point(413, 391)
        Me.lklD8xD16xInstallerManualV5_6.Name = "lklD8xD16xInstallerManualV5_6"
        Me.lklD8xD16xInstallerManualV5_6.Size = New System.Drawing.Size(172, 13)
        Me.lklD8xD16xInstallerManualV5_6.TabIndex = 56
        Me.lklD8xD16xInstallerManualV5_6.TabStop = True
        Me.lklD8xD16xInstallerManualV5_6.Text = "D8x/D16x Installation Manual V5.6"
        '
        'lklECO8xUserManualV1_4
        '
        Me.lklECO8xUserManualV1_4.AutoSize = True
        Me.lklECO8xUserManualV1_4.LinkArea = New System.Windows.Forms.LinkArea(0, 22)
        Me.lklECO8xUserManualV1_4.Location = New System.Drawing.Point(62, 102)
        Me.lklECO8xUserManualV1_4.Name = "lklECO8xUserManualV1_4"
        Me.lklECO8xUserManualV1_4.Size = New System.Drawing.Size(128, 13)
        Me.lklECO8xUserManualV1_4.TabIndex = 57
        Me.lklECO8xUserManualV1_4.TabStop = True
        Me.lklECO8xUserManualV1_4.Text = "ECO8x User Manual V1.4"
        '
        'lklECO8xInstallerManualV1_5
        '
        Me.lklECO8xInstallerManualV1_5.AutoSize = True
        Me.lklECO8xInstallerManualV1_5.LinkArea = New System.Windows.Forms.LinkArea(0, 30)
        Me.lklECO8xInstallerManualV1_5.Location = New System.Drawing.Point(413, 102)
        Me.lklECO8xInstallerManualV1_5.Name = "lklECO8xInstallerManualV1_5"
        Me.lklECO8xInstallerManualV1_5.Size = New System.Drawing.Size(156, 13)
        Me.lklECO8xInstallerManualV1_5.TabIndex = 58
        Me.lklECO8xInstallerManualV1_5.TabStop = True
        Me.lklECO8xInstallerManualV1_5.Text = "ECO8x Installation Manual V1.5"
        '
        'lklD24UserManualV2_0
        '
        Me.lklD24UserManualV2_0.AutoSize = True
        Me.lklD24UserManualV2_0.LinkArea = New System.Windows.Forms.LinkArea(0, 23)
        Me.lklD24UserManualV2_0.Location = New System.Drawing.Point(62, 471)
        Me.lklD24UserManualV2_0.Name = "lklD24UserManualV2_0"
        Me.lklD24UserManualV2_0.Size = New System.Drawing.Size(131, 13)
        Me.lklD24UserManualV2_0.TabIndex = 59
        Me.lklD24UserManualV2_0.TabStop = True
        Me.lklD24UserManualV2_0.Text = "D24 User Manual Rev 2.0"
        '
        'lklR16UserManualV1_0
        '
        Me.lklR16UserManualV1_0.AutoSize = True
        Me.lklR16UserManualV1_0.LinkArea = New System.Windows.Forms.LinkArea(0, 23)
        Me.lklR16UserManualV1_0.Location = New System.Drawing.Point(62, 551)
        Me.lklR16UserManualV1_0.Name = "lklR16UserManualV1_0"
        Me.lklR16UserManualV1_0.Size = New System.Drawing.Size(131, 13)
        Me.lklR16UserManualV1_0.TabIndex = 60
        Me.lklR16UserManualV1_0.TabStop = True
        Me.lklR16UserManualV1_0.Text = "R16 User Manual Rev 1.0"
        '
        'lklD24InstallerManualV1_9
        '
        Me.lklD24InstallerManualV1_9.AutoSize = True
        Me.lklD24InstallerManualV1_9.LinkArea = New System.Windows.Forms.LinkArea(0, 28)
        Me.lklD24InstallerManualV1_9.Location = New System.Drawing.Point(413, 471)
        Me.lklD24InstallerManualV1_9.Name = "lklD24InstallerManualV1_9"
        Me.lklD24InstallerManualV1_9.Size = New System.Drawing.Size(143, 13)
        Me.lklD24InstallerManualV1_9.TabIndex = 61
        Me.lklD24InstallerManualV1_9.TabStop = True
        Me.lklD24InstallerManualV1_9.Text = "D24 Installation Manual V1.9"
        '
        'lklR16InstallerManualV1_0
        '
        Me.lklR16InstallerManualV1_0.AutoSize = True
        Me.lklR16InstallerManualV1_0.LinkArea = New System.Windows.Forms.LinkArea(0, 31)
        Me.lklR16InstallerManualV1_0.Location = New System.Drawing.Point(416, 551)
        Me.lklR16InstallerManualV1_0.Name = "lklR16InstallerManualV1_0"
        Me.lklR16InstallerManualV1_0.Size = New System.Drawing.Size(159, 13)
        Me.lklR16InstallerManualV1_0.TabIndex = 62
        Me.lklR16InstallerManualV1_0.TabStop = True
        Me.lklR16InstallerManualV1_0.Text = "R16 Installation Manual Rev 1.0"
        '
        'picD8xD16xUserManualNavV7_8
        '
        Me.picD8xD16xUserManualNavV7_8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picD8xD16xUserManualNavV7_8.Image = Global.TalleLix.My.Resources.Resources.pdf24
        Me.picD8xD16xUserManualNavV7_8.Location = New System.Drawing.Point(32, 295)
        Me.picD8xD16xUserManualNavV7_8.Name = "picD8xD16xUserManualNavV7_8"
        Me.picD8xD16xUserManualNavV7_8.Size = New System.Drawing.Size(24, 24)
        Me.picD8xD16xUserManualNavV7_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picD8xD16xUserManualNavV7_8.TabIndex = 64
        Me.picD8xD16xUserManualNavV7_8.TabStop = False
        '
        'lklD8xD16xUserManualNavV7_8
        '
        Me.lklD8xD16xUserManualNavV7_8.AutoSize = True
        Me.lklD8xD16xUserManualNavV7_8.LinkArea = New System.Windows.Forms.LinkArea(0, 65)
        Me.lklD8xD16xUserManualNavV7_8.Location = New System.Drawing.Point(62, 301)
        Me.lklD8xD16xUserManualNavV7_8.Name = "lklD8xD16xUserManualNavV7_8"
        Me.lklD8xD16xUserManualNavV7_8.Size = New System.Drawing.Size(247, 17)
        Me.lklD8xD16xUserManualNavV7_8.TabIndex = 65
        Me.lklD8xD16xUserManualNavV7_8.TabStop = True
        Me.lklD8xD16xUserManualNavV7_8.Text = "D8x/D16x User Manual - Navigator Keypad V7.8"
        Me.lklD8xD16xUserManualNavV7_8.UseCompatibleTextRendering = True
        '
        'lklD8xD16xUserManualNavV8_0
        '
        Me.lklD8xD16xUserManualNavV8_0.AutoSize = True
        Me.lklD8xD16xUserManualNavV8_0.LinkArea = New System.Windows.Forms.LinkArea(0, 51)
        Me.lklD8xD16xUserManualNavV8_0.Location = New System.Drawing.Point(62, 241)
        Me.lklD8xD16xUserManualNavV8_0.Name = "lklD8xD16xUserManualNavV8_0"
        Me.lklD8xD16xUserManualNavV8_0.Size = New System.Drawing.Size(274, 13)
        Me.lklD8xD16xUserManualNavV8_0.TabIndex = 66
        Me.lklD8xD16xUserManualNavV8_0.TabStop = True
        Me.lklD8xD16xUserManualNavV8_0.Text = "D8x/D16x Deluxe User Manual - Navigator Keypad V8.0"
        '
        'lklD8xD16xUserManualNavV10_0
        '
        Me.lklD8xD16xUserManualNavV10_0.AutoSize = True
        Me.lklD8xD16xUserManualNavV10_0.LinkArea = New System.Windows.Forms.LinkArea(0, 53)
        Me.lklD8xD16xUserManualNavV10_0.Location = New System.Drawing.Point(62, 181)
        Me.lklD8xD16xUserManualNavV10_0.Name = "lklD8xD16xUserManualNavV10_0"
        Me.lklD8xD16xUserManualNavV10_0.Size = New System.Drawing.Size(280, 13)
        Me.lklD8xD16xUserManualNavV10_0.TabIndex = 72
        Me.lklD8xD16xUserManualNavV10_0.TabStop = True
        Me.lklD8xD16xUserManualNavV10_0.Text = "D8Xcell/D16Xcell User Manual - Navigator Keypad V10.0"
        '
        'lklD8xD16xInstallerManualV10_0
        '
        Me.lklD8xD16xInstallerManualV10_0.AutoSize = True
        Me.lklD8xD16xInstallerManualV10_0.LinkArea = New System.Windows.Forms.LinkArea(0, 42)
        Me.lklD8xD16xInstallerManualV10_0.Location = New System.Drawing.Point(413, 211)
        Me.lklD8xD16xInstallerManualV10_0.Name = "lklD8xD16xInstallerManualV10_0"
        Me.lklD8xD16xInstallerManualV10_0.Size = New System.Drawing.Size(214, 13)
        Me.lklD8xD16xInstallerManualV10_0.TabIndex = 71
        Me.lklD8xD16xInstallerManualV10_0.TabStop = True
        Me.lklD8xD16xInstallerManualV10_0.Text = "D8Xcell/D16Xcell Installation Manual V10.0"
        '
        'lklD8xD16xUserManualV10_0
        '
        Me.lklD8xD16xUserManualV10_0.AutoSize = True
        Me.lklD8xD16xUserManualV10_0.LinkArea = New System.Windows.Forms.LinkArea(0, 47)
        Me.lklD8xD16xUserManualV10_0.Location = New System.Drawing.Point(62, 211)
        Me.lklD8xD16xUserManualV10_0.Name = "lklD8xD16xUserManualV10_0"
        Me.lklD8xD16xUserManualV10_0.Size = New System.Drawing.Size(255, 13)
        Me.lklD8xD16xUserManualV10_0.TabIndex = 70
        Me.lklD8xD16xUserManualV10_0.TabStop = True
        Me.lklD8xD16xUserManualV10_0.Text = "D8Xcell/D16Xcell User Manual - LCD Keypad V10.0"
        '
        'picD8xD16xUserManualV10_0
        '
        Me.picD8xD16xUserManualV10_0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picD8xD16xUserManualV10_0.Image = Global.TalleLix.My.Resources.Resources.pdf24
        Me.picD8xD16xUserManualV10_0.Location = New System.Drawing.Point(32, 205)
        Me.picD8xD16xUserManualV10_0.Name = "picD8xD16xUserManualV10_0"
        Me.picD8xD16xUserManualV10_0.Size = New System.Drawing.Size(24, 24)
        Me.picD8xD16xUserManualV10_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picD8xD16xUserManualV10_0.TabIndex = 69
        Me.picD8xD16xUserManualV10_0.TabStop = False
        '
        'picD8xD16xInstallerManualV10_0
        '
        Me.picD8xD16xInstallerManualV10_0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picD8xD16xInstallerManualV10_0.Image = Global.TalleLix.My.Resources.Resources.pdf24
        Me.picD8xD16xInstallerManualV10_0.Location = New System.Drawing.Point(380, 205)
        Me.picD8xD16xInstallerManualV10_0.Name = "picD8xD16xInstallerManualV10_0"
        Me.picD8xD16xInstallerManualV10_0.Size = New System.Drawing.Size(24, 24)
        Me.picD8xD16xInstallerManualV10_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picD8xD16xInstallerManualV10_0.TabIndex = 68
        Me.picD8xD16xInstallerManualV10_0.TabStop = False
        '
        'picD8xD16xUserManualNavV10_0
        '
        Me.picD8xD16xUserManualNavV10_0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picD8xD16xUserManualNavV10_0.Image = Global.TalleLix.My.Resources.Resources.pdf24
        Me.picD8xD16xUserManualNavV10_0.Location = New System.Drawing.Point(32, 175)
        Me.picD8xD16xUserManualNavV10_0.Name = "picD8xD16xUserManualNavV10_0"
        Me.picD8xD16xUserManualNavV10_0.Size = New System.Drawing.Size(24, 24)
        Me.picD8xD16xUserManualNavV10_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picD8xD16xUserManualNavV10_0.TabIndex = 67
        Me.picD8xD16xUserManualNavV10_0.TabStop = False
        '
        'frmProductManuals
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(704, 681)
        Me.Controls.Add(Me.lklD8xD16xUserManualNavV10_0)
        Me.Controls.Add(Me.lklD8xD16xInstallerManualV10_0)
        Me.Controls.Add(Me.lklD8xD16xUserManualV10_0)
        Me.Controls.Add(Me.picD8xD16xUserManualV10_0)
        Me.Controls.Add(Me.picD8xD16xInstallerManualV10_0)
        Me.Controls.Add(Me.picD8xD16xUserManualNavV10_0)
        Me.Controls.Add(Me.lklD8xD16xUserManualNavV8_0)
        Me.Controls.Add(Me.lklD8xD16xUserManualNavV7_8)
        Me.Controls.Add(Me.picD8xD16xUserManualNavV7_8)
        Me.Controls.Add(Me.lklR16InstallerManualV1_0)
        Me.Controls.Add(Me.lklD24InstallerManualV1_9)
        Me.Controls.Add(Me.lklR16UserManualV1_0)
        Me.Controls.Add(Me.lklD24UserManualV2_0)
        Me.Controls.Add(Me.lklECO8xInstallerManualV1_5)
        Me.Controls.Add(Me.lklECO8xUserManualV1_4)
        Me.Controls.Add(Me.lklD8xD16xInstallerManualV5_6)
        Me.Controls.Add(Me.lklD8xD16xInstallerManualV6_2)
        Me.Controls.Add(Me.lklD8xD16xInstallerManualV7_8)
        Me.Controls.Add(Me.lklD8xD16xUserManualV5_6)
        Me.Controls.Add(Me.lklD8xD16xUserManualV6_2)
        Me.Controls.Add(Me.lklD8xD16xUserManualV7_8)
        Me.Controls.Add(Me.lklD8xD16xInstallerManualV8_0)
        Me.Controls.Add(Me.lklD8xD16xUserManualV8_0)
        Me.Controls.Add(Me.picD8xD16xUserManualV8_0)
        Me.Controls.Add(Me.picD8xD16xInstallerManualV8_0)
        Me.Controls.Add(Me.picD8xD16xUserManualV7_8)
        Me.Controls.Add(Me.picD8xD16xInstallerManualV7_8)
        Me.Controls.Add(Me.picD8xD16xUserManualNavV8_0)
        Me.Controls.Add(Me.picD8xD16xUserManualV6_2)
        Me.Controls.Add(Me.picD8xD16xInstallerManualV6_2)
        Me.Controls.Add(Me.lblGetAdobeReader)
        Me.Controls.Add(Me.picGetAdobeReader)
        Me.Controls.Add(Me.PictureBox9)
        Me.Controls.Add(Me.picR16InstallerManualV1_0)
        Me.Controls.Add(Me.picR16UserManualV1_0)
        Me.Controls.Add(Me.picD24UserManualV2_0)
        Me.Controls.Add(Me.picD24InstallerManualV1_9)
        Me.Controls.Add(Me.picD8xD16xInstallerManualV5_6)
        Me.Controls.Add(Me.picD8xD16xUserManualV5_6)
        Me.Controls.Add(Me.picECO8xInstallerManualV1_5)
        Me.Controls.Add(Me.picECO8xUserManualV1_4)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmProductManuals"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = " Zenritro Product Manuals"
        CType(Me.picECO8xUserManualV1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picECO8xInstallerManualV1_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picD8xD16xUserManualV5_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picD8xD16xInstallerManualV5_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picD24InstallerManualV1_9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picD24UserManualV2_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picR16UserManualV1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picR16InstallerManualV1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGetAdobeReader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picD8xD16xUserManualV6_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picD8xD16xInstallerManualV6_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picD8xD16xUserManualNavV8_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picD8xD16xUserManualV7_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picD8xD16xInstallerManualV7_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picD8xD16xUserManualV8_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picD8xD16xInstallerManualV8_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picD8xD16xUserManualNavV7_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picD8xD16xUserManualV10_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picD8xD16xInstallerManualV10_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picD8xD16xUserManualNavV10_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents picECO8xUserManualV1_4 As System.Windows.Forms.PictureBox
    Friend WithEvents picECO8xInstallerManualV1_5 As System.Windows.Forms.PictureBox
    Friend WithEvents picD8xD16xUserManualV5_6 As System.Windows.Forms.PictureBox
    Friend WithEvents picD8xD16xInstallerManualV5_6 As System.Windows.Forms.PictureBox
    Friend WithEvents picD24InstallerManualV1_9 As System.Windows.Forms.PictureBox
    Friend WithEvents picD24UserManualV2_0 As System.Windows.Forms.PictureBox
    Friend WithEvents picR16UserManualV1_0 As System.Windows.Forms.PictureBox
    Friend WithEvents picR16InstallerManualV1_0 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents picGetAdobeReader As System.Windows.Forms.PictureBox
    Friend WithEvents lblGetAdobeReader As System.Windows.Forms.Label
    Friend WithEvents picD8xD16xUserManualV6_2 As System.Windows.Forms.PictureBox
    Friend WithEvents picD8xD16xInstallerManualV6_2 As System.Windows.Forms.PictureBox
    Friend WithEvents picD8xD16xUserManualNavV8_0 As System.Windows.Forms.PictureBox
    Friend WithEvents picD8xD16xUserManualV7_8 As System.Windows.Forms.PictureBox
    Friend WithEvents picD8xD16xInstallerManualV7_8 As System.Windows.Forms.PictureBox
    Friend WithEvents picD8xD16xUserManualV8_0 As System.Windows.Forms.PictureBox
    Friend WithEvents picD8xD16xInstallerManualV8_0 As System.Windows.Forms.PictureBox
    Friend WithEvents lklD8xD16xUserManualV8_0 As System.Windows.Forms.LinkLabel
    Friend WithEvents lklD8xD16xInstallerManualV8_0 As System.Windows.Forms.LinkLabel
    Friend WithEvents lklD8xD16xUserManualV7_8 As System.Windows.Forms.LinkLabel
    Friend WithEvents lklD8xD16xUserManualV6_2 As System.Windows.Forms.LinkLabel
    Friend WithEvents lklD8xD16xUserManualV5_6 As System.Windows.Forms.LinkLabel
    Friend WithEvents lklD8xD16xInstallerManualV7_8 As System.Windows.Forms.LinkLabel
    Friend WithEvents lklD8xD16xInstallerManualV6_2 As System.Windows.Forms.LinkLabel
    Friend WithEvents lklD8xD16xInstallerManualV5_6 As System.Windows.Forms.LinkLabel
    Friend WithEvents lklECO8xUserManualV1_4 As System.Windows.Forms.LinkLabel
    Friend WithEvents lklECO8xInstallerManualV1_5 As System.Windows.Forms.LinkLabel
    Friend WithEvents lklD24UserManualV2_0 As System.Windows.Forms.LinkLabel
    Friend WithEvents lklR16UserManualV1_0 As System.Windows.Forms.LinkLabel
    Friend WithEvents lklD24InstallerManualV1_9 As System.Windows.Forms.LinkLabel
    Friend WithEvents lklR16InstallerManualV1_0 As System.Windows.Forms.LinkLabel
    Friend WithEvents picD8xD16xUserManualNavV7_8 As System.Windows.Forms.PictureBox
    Friend WithEvents lklD8xD16xUserManualNavV7_8 As System.Windows.Forms.LinkLabel
    Friend WithEvents lklD8xD16xUserManualNavV8_0 As System.Windows.Forms.LinkLabel
    Friend WithEvents lklD8xD16xUserManualNavV10_0 As System.Windows.Forms.LinkLabel
    Friend WithEvents lklD8xD16xInstallerManualV10_0 As System.Windows.Forms.LinkLabel
    Friend WithEvents lklD8xD16xUserManualV10_0 As System.Windows.Forms.LinkLabel
    Friend WithEvents picD8xD16xUserManualV10_0 As System.Windows.Forms.PictureBox
    Friend WithEvents picD8xD16xInstallerManualV10_0 As System.Windows.Forms.PictureBox
    Friend WithEvents picD8xD16xUserManualNavV10_0 As System.Windows.Forms.PictureBox
End Class
