Partial Class pageD8_D16AutoTime
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pageD8_D16AutoTime))
        Me.grpAutoTime2 = New System.Windows.Forms.GroupBox()
        Me.chkAutoTime2UsesAux56 = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime2Aux2Pulse = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime2Aux2Toggle = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime2Aux1Pulse = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime2Aux1Toggle = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime2MonitorDisarm = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime2Area2Disarm = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime2Area1Disarm = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime2CodeEnable = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime2ExtendAutoTime = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime2ResetOutputBeeps = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime2KeypadBeeps = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime2CodeDisable = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime2MonitorArm = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime2Area2Arm = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime2Area1Arm = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime2Saturday = New System.Windows.Forms.CheckBox()
        Me.lblAutoTime2Hours = New System.Windows.Forms.Label()
        Me.chkAutoTime2Friday = New System.Windows.Forms.CheckBox()
        Me.txtAutoTime2Hours = New System.Windows.Forms.TextBox()
        Me.chkAutoTime2Thursday = New System.Windows.Forms.CheckBox()
        Me.lblAutoTime2Minutes = New System.Windows.Forms.Label()
        Me.txtAutoTime2Minutes = New System.Windows.Forms.TextBox()
        Me.chkAutoTime2Wednesday = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime2Tuesday = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime2Monday = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime2Sunday = New System.Windows.Forms.CheckBox()
        Me.grpAutoTime1 = New System.Windows.Forms.GroupBox()
        Me.chkAutoTime1UsesAux56 = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime1Aux2Pulse = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime1Aux2Toggle = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime1Aux1Pulse = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime1Aux1Toggle = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime1MonitorDisarm = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime1Area2Disarm = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime1Area1Disarm = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime1CodeEnable = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime1ExtendAutoTime = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime1ResetOutputBeeps = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime1KeypadBeeps = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime1CodeDisable = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime1MonitorArm = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime1Area2Arm = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime1Area1Arm = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime1Saturday = New System.Windows.Forms.CheckBox()
        Me.lblAutoTime1Hours = New System.Windows.Forms.Label()
        Me.chkAutoTime1Friday = New System.Windows.Forms.CheckBox()
        Me.txtAutoTime1Hours = New System.Windows.Forms.TextBox()
        Me.chkAutoTime1Thursday = New System.Windows.Forms.CheckBox()
        Me.lblAutoTime1Minutes = New System.Windows.Forms.Label()
        Me.txtAutoTime1Minutes = New System.Windows.Forms.TextBox()
        Me.chkAutoTime1Wednesday = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime1Tuesday = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime1Monday = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime1Sunday = New System.Windows.Forms.CheckBox()
        Me.grpAutoTime3 = New System.Windows.Forms.GroupBox()
        Me.chkAutoTime3UsesAux56 = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime3Aux2Pulse = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime3Aux2Toggle = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime3Aux1Pulse = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime3Aux1Toggle = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime3MonitorDisarm = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime3Area2Disarm = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime3Area1Disarm = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime3CodeEnable = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime3ExtendAutoTime = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime3ResetOutputBeeps = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime3KeypadBeeps = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime3CodeDisable = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime3MonitorArm = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime3Area2Arm = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime3Area1Arm = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime3Saturday = New System.Windows.Forms.CheckBox()
        Me.lblAutoTime3Hours = New System.Windows.Forms.Label()
        Me.chkAutoTime3Friday = New System.Windows.Forms.CheckBox()
        Me.txtAutoTime3Hours = New System.Windows.Forms.TextBox()
        Me.chkAutoTime3Thursday = New System.Windows.Forms.CheckBox()
        Me.lblAutoTime3Minutes = New System.Windows.Forms.Label()
        Me.txtAutoTime3Minutes = New System.Windows.Forms.TextBox()
        Me.chkAutoTime3Wednesday = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime3Tuesday = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime3Monday = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime3Sunday = New System.Windows.Forms.CheckBox()
        Me.grpAutoTime4 = New System.Windows.Forms.GroupBox()
        Me.chkAutoTime4UsesAux56 = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime4Aux2Pulse = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime4Aux2Toggle = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime4Aux1Pulse = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime4Aux1Toggle = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime4MonitorDisarm = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime4Area2Disarm = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime4Area1Disarm = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime4CodeEnable = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime4ExtendAutoTime = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime4ResetOutputBeeps = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime4KeypadBeeps = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime4CodeDisable = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime4MonitorArm = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime4Area2Arm = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime4Area1Arm = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime4Saturday = New System.Windows.Forms.CheckBox()
        Me.lblAutoTime4Hours = New System.Windows.Forms.Label()
        Me.chkAutoTime4Friday = New System.Windows.Forms.CheckBox()
        Me.txtAutoTime4Hours = New System.Windows.Forms.TextBox()
        Me.chkAutoTime4Thursday = New System.Windows.Forms.CheckBox()
        Me.lblAutoTime4Minutes = New System.Windows.Forms.Label()
        Me.txtAutoTime4Minutes = New System.Windows.Forms.TextBox()
        Me.chkAutoTime4Wednesday = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime4Tuesday = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime4Monday = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime4Sunday = New System.Windows.Forms.CheckBox()
        Me.grpAutoTime7 = New System.Windows.Forms.GroupBox()
        Me.chkAutoTime7UsesAux78 = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime7Aux2Pulse = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime7Aux2Toggle = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime7Aux1Pulse = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime7Aux1Toggle = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime7MonitorDisarm = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime7Area2Disarm = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime7Area1Disarm = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime7CodeEnable = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime7ExtendAutoTime = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime7ResetOutputBeeps = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime7KeypadBeeps = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime7CodeDisable = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime7MonitorArm = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime7Area2Arm = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime7Area1Arm = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime7Saturday = New System.Windows.Forms.CheckBox()
        Me.lblAutoTime7Hours = New System.Windows.Forms.Label()
        Me.chkAutoTime7Friday = New System.Windows.Forms.CheckBox()
        Me.txtAutoTime7Hours = New System.Windows.Forms.TextBox()
        Me.chkAutoTime7Thursday = New System.Windows.Forms.CheckBox()
        Me.lblAutoTime7Minutes = New System.Windows.Forms.Label()
        Me.txtAutoTime7Minutes = New System.Windows.Forms.TextBox()
        Me.chkAutoTime7Wednesday = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime7Tuesday = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime7Monday = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime7Sunday = New System.Windows.Forms.CheckBox()
        Me.grpAutoTime5 = New System.Windows.Forms.GroupBox()
        Me.chkAutoTime5UsesAux78 = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime5Aux2Pulse = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime5Aux2Toggle = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime5Aux1Pulse = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime5Aux1Toggle = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime5MonitorDisarm = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime5Area2Disarm = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime5Area1Disarm = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime5CodeEnable = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime5ExtendAutoTime = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime5ResetOutputBeeps = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime5KeypadBeeps = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime5CodeDisable = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime5MonitorArm = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime5Area2Arm = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime5Area1Arm = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime5Saturday = New System.Windows.Forms.CheckBox()
        Me.lblAutoTime5Hours = New System.Windows.Forms.Label()
        Me.chkAutoTime5Friday = New System.Windows.Forms.CheckBox()
        Me.txtAutoTime5Hours = New System.Windows.Forms.TextBox()
        Me.chkAutoTime5Thursday = New System.Windows.Forms.CheckBox()
        Me.lblAutoTime5Minutes = New System.Windows.Forms.Label()
        Me.txtAutoTime5Minutes = New System.Windows.Forms.TextBox()
        Me.chkAutoTime5Wednesday = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime5Tuesday = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime5Monday = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime5Sunday = New System.Windows.Forms.CheckBox()
        Me.grpAutoTime8 = New System.Windows.Forms.GroupBox()
        Me.chkAutoTime8UsesAux78 = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime8Aux2Pulse = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime8Aux2Toggle = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime8Aux1Pulse = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime8Aux1Toggle = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime8MonitorDisarm = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime8Area2Disarm = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime8Area1Disarm = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime8CodeEnable = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime8ExtendAutoTime = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime8ResetOutputBeeps = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime8KeypadBeeps = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime8CodeDisable = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime8MonitorArm = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime8Area2Arm = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime8Area1Arm = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime8Saturday = New System.Windows.Forms.CheckBox()
        Me.lblAutoTime8Hours = New System.Windows.Forms.Label()
        Me.chkAutoTime8Friday = New System.Windows.Forms.CheckBox()
        Me.txtAutoTime8Hours = New System.Windows.Forms.TextBox()
        Me.chkAutoTime8Thursday = New System.Windows.Forms.CheckBox()
        Me.lblAutoTime8Minutes = New System.Windows.Forms.Label()
        Me.txtAutoTime8Minutes = New System.Windows.Forms.TextBox()
        Me.chkAutoTime8Wednesday = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime8Tuesday = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime8Monday = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime8Sunday = New System.Windows.Forms.CheckBox()
        Me.grpAutoTime6 = New System.Windows.Forms.GroupBox()
        Me.chkAutoTime6UsesAux78 = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime6Aux2Pulse = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime6Aux2Toggle = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime6Aux1Pulse = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime6Aux1Toggle = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime6MonitorDisarm = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime6Area2Disarm = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime6Area1Disarm = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime6CodeEnable = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime6ExtendAutoTime = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime6ResetOutputBeeps = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime6KeypadBeeps = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime6CodeDisable = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime6MonitorArm = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime6Area2Arm = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime6Area1Arm = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime6Saturday = New System.Windows.Forms.CheckBox()
        Me.lblAutoTime6Hours = New System.Windows.Forms.Label()
        Me.chkAutoTime6Friday = New System.Windows.Forms.CheckBox()
        Me.txtAutoTime6Hours = New System.Windows.Forms.TextBox()
        Me.chkAutoTime6Thursday = New System.Windows.Forms.CheckBox()
        Me.lblAutoTime6Minutes = New System.Windows.Forms.Label()
        Me.txtAutoTime6Minutes = New System.Windows.Forms.TextBox()
        Me.chkAutoTime6Wednesday = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime6Tuesday = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime6Monday = New System.Windows.Forms.CheckBox()
        Me.chkAutoTime6Sunday = New System.Windows.Forms.CheckBox()
        Me.lblAutoTimeWarningMinutes = New System.Windows.Forms.Label()
        Me.txtAutoTimeWarningMinutes = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.grpAutoTime2.SuspendLayout()
        Me.grpAutoTime1.SuspendLayout()
        Me.grpAutoTime3.SuspendLayout()
        Me.grpAutoTime4.SuspendLayout()
        Me.grpAutoTime7.SuspendLayout()
        Me.grpAutoTime5.SuspendLayout()
        Me.grpAutoTime8.SuspendLayout()
        Me.grpAutoTime6.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpAutoTime2
        '
        Me.grpAutoTime2.Controls.Add(Me.chkAutoTime2UsesAux56)
        Me.grpAutoTime2.Controls.Add(Me.chkAutoTime2Aux2Pulse)
        Me.grpAutoTime2.Controls.Add(Me.chkAutoTime2Aux2Toggle)
        Me.grpAutoTime2.Controls.Add(Me.chkAutoTime2Aux1Pulse)
        Me.grpAutoTime2.Controls.Add(Me.chkAutoTime2Aux1Toggle)
        Me.grpAutoTime2.Controls.Add(Me.chkAutoTime2MonitorDisarm)
        Me.grpAutoTime2.Controls.Add(Me.chkAutoTime2Area2Disarm)
        Me.grpAutoTime2.Controls.Add(Me.chkAutoTime2Area1Disarm)
        Me.grpAutoTime2.Controls.Add(Me.chkAutoTime2CodeEnable)
        Me.grpAutoTime2.Controls.Add(Me.chkAutoTime2ExtendAutoTime)
        Me.grpAutoTime2.Controls.Add(Me.chkAutoTime2ResetOutputBeeps)
        Me.grpAutoTime2.Controls.Add(Me.chkAutoTime2KeypadBeeps)
        Me.grpAutoTime2.Controls.Add(Me.chkAutoTime2CodeDisable)
        Me.grpAutoTime2.Controls.Add(Me.chkAutoTime2MonitorArm)
        Me.grpAutoTime2.Controls.Add(Me.chkAutoTime2Area2Arm)
        Me.grpAutoTime2.Controls.Add(Me.chkAutoTime2Area1Arm)
        Me.grpAutoTime2.Controls.Add(Me.chkAutoTime2Saturday)
        Me.grpAutoTime2.Controls.Add(Me.lblAutoTime2Hours)
        Me.grpAutoTime2.Controls.Add(Me.chkAutoTime2Friday)
        Me.grpAutoTime2.Controls.Add(Me.txtAutoTime2Hours)
        Me.grpAutoTime2.Controls.Add(Me.chkAutoTime2Thursday)
        Me.grpAutoTime2.Controls.Add(Me.lblAutoTime2Minutes)
        Me.grpAutoTime2.Controls.Add(Me.txtAutoTime2Minutes)
        Me.grpAutoTime2.Controls.Add(Me.chkAutoTime2Wednesday)
        Me.grpAutoTime2.Controls.Add(Me.chkAutoTime2Tuesday)
        Me.grpAutoTime2.Controls.Add(Me.chkAutoTime2Monday)
        Me.grpAutoTime2.Controls.Add(Me.chkAutoTime2Sunday)
        Me.grpAutoTime2.Location = New System.Drawing.Point(16, 236)
        Me.grpAutoTime2.Name = "grpAutoTime2"
        Me.grpAutoTime2.Size = New System.Drawing.Size(665, 212)
        Me.grpAutoTime2.TabIndex = 1
        Me.grpAutoTime2.TabStop = False
        Me.grpAutoTime2.Text = "P355E to P359E: AutoTime 2"
        '
        'chkAutoTime2UsesAux56
        '
        Me.chkAutoTime2UsesAux56.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime2UsesAux56.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime2UsesAux56.Location = New System.Drawing.Point(426, 107)
        Me.chkAutoTime2UsesAux56.Name = "chkAutoTime2UsesAux56"
        Me.chkAutoTime2UsesAux56.Size = New System.Drawing.Size(238, 17)
        Me.chkAutoTime2UsesAux56.TabIndex = 22
        Me.chkAutoTime2UsesAux56.Text = "P359E4E: Auto Timer 2 uses AUX5, AUX6"
        Me.chkAutoTime2UsesAux56.UseVisualStyleBackColor = False
        '
        'chkAutoTime2Aux2Pulse
        '
        Me.chkAutoTime2Aux2Pulse.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime2Aux2Pulse.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime2Aux2Pulse.Location = New System.Drawing.Point(426, 187)
        Me.chkAutoTime2Aux2Pulse.Name = "chkAutoTime2Aux2Pulse"
        Me.chkAutoTime2Aux2Pulse.Size = New System.Drawing.Size(238, 17)
        Me.chkAutoTime2Aux2Pulse.TabIndex = 26
        Me.chkAutoTime2Aux2Pulse.Text = "P359E8E: Aux 2 (or Aux 6) Pulse"
        Me.chkAutoTime2Aux2Pulse.UseVisualStyleBackColor = False
        '
        'chkAutoTime2Aux2Toggle
        '
        Me.chkAutoTime2Aux2Toggle.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime2Aux2Toggle.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime2Aux2Toggle.Location = New System.Drawing.Point(426, 167)
        Me.chkAutoTime2Aux2Toggle.Name = "chkAutoTime2Aux2Toggle"
        Me.chkAutoTime2Aux2Toggle.Size = New System.Drawing.Size(238, 17)
        Me.chkAutoTime2Aux2Toggle.TabIndex = 25
        Me.chkAutoTime2Aux2Toggle.Text = "P359E7E: Aux 2 (or Aux 6) Toggle"
        Me.chkAutoTime2Aux2Toggle.UseVisualStyleBackColor = False
        '
        'chkAutoTime2Aux1Pulse
        '
        Me.chkAutoTime2Aux1Pulse.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime2Aux1Pulse.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime2Aux1Pulse.Location = New System.Drawing.Point(426, 147)
        Me.chkAutoTime2Aux1Pulse.Name = "chkAutoTime2Aux1Pulse"
        Me.chkAutoTime2Aux1Pulse.Size = New System.Drawing.Size(238, 17)
        Me.chkAutoTime2Aux1Pulse.TabIndex = 24
        Me.chkAutoTime2Aux1Pulse.Text = "P359E6E: Aux 1 (or Aux 5) Pulse"
        Me.chkAutoTime2Aux1Pulse.UseVisualStyleBackColor = False
        '
        'chkAutoTime2Aux1Toggle
        '
        Me.chkAutoTime2Aux1Toggle.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime2Aux1Toggle.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime2Aux1Toggle.Location = New System.Drawing.Point(426, 127)
        Me.chkAutoTime2Aux1Toggle.Name = "chkAutoTime2Aux1Toggle"
        Me.chkAutoTime2Aux1Toggle.Size = New System.Drawing.Size(238, 17)
        Me.chkAutoTime2Aux1Toggle.TabIndex = 23
        Me.chkAutoTime2Aux1Toggle.Text = "P359E5E: Aux 1 (or Aux 5) Toggle"
        Me.chkAutoTime2Aux1Toggle.UseVisualStyleBackColor = False
        '
        'chkAutoTime2MonitorDisarm
        '
        Me.chkAutoTime2MonitorDisarm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime2MonitorDisarm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime2MonitorDisarm.Location = New System.Drawing.Point(426, 87)
        Me.chkAutoTime2MonitorDisarm.Name = "chkAutoTime2MonitorDisarm"
        Me.chkAutoTime2MonitorDisarm.Size = New System.Drawing.Size(238, 17)
        Me.chkAutoTime2MonitorDisarm.TabIndex = 21
        Me.chkAutoTime2MonitorDisarm.Text = "P359E3E: Home Mode Disarm"
        Me.chkAutoTime2MonitorDisarm.UseVisualStyleBackColor = False
        '
        'chkAutoTime2Area2Disarm
        '
        Me.chkAutoTime2Area2Disarm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime2Area2Disarm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime2Area2Disarm.Location = New System.Drawing.Point(426, 67)
        Me.chkAutoTime2Area2Disarm.Name = "chkAutoTime2Area2Disarm"
        Me.chkAutoTime2Area2Disarm.Size = New System.Drawing.Size(238, 17)
        Me.chkAutoTime2Area2Disarm.TabIndex = 20
        Me.chkAutoTime2Area2Disarm.Text = "P359E2E: Area 2 Disarm"
        Me.chkAutoTime2Area2Disarm.UseVisualStyleBackColor = False
        '
        'chkAutoTime2Area1Disarm
        '
        Me.chkAutoTime2Area1Disarm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime2Area1Disarm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime2Area1Disarm.Location = New System.Drawing.Point(426, 47)
        Me.chkAutoTime2Area1Disarm.Name = "chkAutoTime2Area1Disarm"
        Me.chkAutoTime2Area1Disarm.Size = New System.Drawing.Size(238, 17)
        Me.chkAutoTime2Area1Disarm.TabIndex = 19
        Me.chkAutoTime2Area1Disarm.Text = "P359E1E: Area 1 Disarm"
        Me.chkAutoTime2Area1Disarm.UseVisualStyleBackColor = False
        '
        'chkAutoTime2CodeEnable
        '
        Me.chkAutoTime2CodeEnable.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime2CodeEnable.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime2CodeEnable.Location = New System.Drawing.Point(220, 107)
        Me.chkAutoTime2CodeEnable.Name = "chkAutoTime2CodeEnable"
        Me.chkAutoTime2CodeEnable.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime2CodeEnable.TabIndex = 14
        Me.chkAutoTime2CodeEnable.Text = "P358E4E: Code Enable"
        Me.chkAutoTime2CodeEnable.UseVisualStyleBackColor = False
        '
        'chkAutoTime2ExtendAutoTime
        '
        Me.chkAutoTime2ExtendAutoTime.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime2ExtendAutoTime.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime2ExtendAutoTime.Location = New System.Drawing.Point(220, 187)
        Me.chkAutoTime2ExtendAutoTime.Name = "chkAutoTime2ExtendAutoTime"
        Me.chkAutoTime2ExtendAutoTime.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime2ExtendAutoTime.TabIndex = 18
        Me.chkAutoTime2ExtendAutoTime.Text = "P358E8E: Extend AutoTime"
        Me.chkAutoTime2ExtendAutoTime.UseVisualStyleBackColor = False
        '
        'chkAutoTime2ResetOutputBeeps
        '
        Me.chkAutoTime2ResetOutputBeeps.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime2ResetOutputBeeps.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime2ResetOutputBeeps.Location = New System.Drawing.Point(220, 167)
        Me.chkAutoTime2ResetOutputBeeps.Name = "chkAutoTime2ResetOutputBeeps"
        Me.chkAutoTime2ResetOutputBeeps.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime2ResetOutputBeeps.TabIndex = 17
        Me.chkAutoTime2ResetOutputBeeps.Text = "P358E7E: Reset Output Beeps"
        Me.chkAutoTime2ResetOutputBeeps.UseVisualStyleBackColor = False
        '
        'chkAutoTime2KeypadBeeps
        '
        Me.chkAutoTime2KeypadBeeps.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime2KeypadBeeps.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime2KeypadBeeps.Location = New System.Drawing.Point(220, 147)
        Me.chkAutoTime2KeypadBeeps.Name = "chkAutoTime2KeypadBeeps"
        Me.chkAutoTime2KeypadBeeps.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime2KeypadBeeps.TabIndex = 16
        Me.chkAutoTime2KeypadBeeps.Text = "P358E6E: Keypad Beeps"
        Me.chkAutoTime2KeypadBeeps.UseVisualStyleBackColor = False
        '
        'chkAutoTime2CodeDisable
        '
        Me.chkAutoTime2CodeDisable.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime2CodeDisable.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime2CodeDisable.Location = New System.Drawing.Point(220, 127)
        Me.chkAutoTime2CodeDisable.Name = "chkAutoTime2CodeDisable"
        Me.chkAutoTime2CodeDisable.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime2CodeDisable.TabIndex = 15
        Me.chkAutoTime2CodeDisable.Text = "P358E5E: Code Disable"
        Me.chkAutoTime2CodeDisable.UseVisualStyleBackColor = False
        '
        'chkAutoTime2MonitorArm
        '
        Me.chkAutoTime2MonitorArm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime2MonitorArm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime2MonitorArm.Location = New System.Drawing.Point(220, 87)
        Me.chkAutoTime2MonitorArm.Name = "chkAutoTime2MonitorArm"
        Me.chkAutoTime2MonitorArm.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime2MonitorArm.TabIndex = 13
        Me.chkAutoTime2MonitorArm.Text = "P358E3E: Home Mode Arm"
        Me.chkAutoTime2MonitorArm.UseVisualStyleBackColor = False
        '
        'chkAutoTime2Area2Arm
        '
        Me.chkAutoTime2Area2Arm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime2Area2Arm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime2Area2Arm.Location = New System.Drawing.Point(220, 67)
        Me.chkAutoTime2Area2Arm.Name = "chkAutoTime2Area2Arm"
        Me.chkAutoTime2Area2Arm.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime2Area2Arm.TabIndex = 12
        Me.chkAutoTime2Area2Arm.Text = "P358E2E: Area 2 Arm"
        Me.chkAutoTime2Area2Arm.UseVisualStyleBackColor = False
        '
        'chkAutoTime2Area1Arm
        '
        Me.chkAutoTime2Area1Arm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime2Area1Arm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime2Area1Arm.Location = New System.Drawing.Point(220, 47)
        Me.chkAutoTime2Area1Arm.Name = "chkAutoTime2Area1Arm"
        Me.chkAutoTime2Area1Arm.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime2Area1Arm.TabIndex = 11
        Me.chkAutoTime2Area1Arm.Text = "P358E1E: Area 1 Arm"
        Me.chkAutoTime2Area1Arm.UseVisualStyleBackColor = False
        '
        'chkAutoTime2Saturday
        '
        Me.chkAutoTime2Saturday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime2Saturday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime2Saturday.Location = New System.Drawing.Point(10, 190)
        Me.chkAutoTime2Saturday.Name = "chkAutoTime2Saturday"
        Me.chkAutoTime2Saturday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime2Saturday.TabIndex = 10
        Me.chkAutoTime2Saturday.Text = "P357E7E: Saturday"
        Me.chkAutoTime2Saturday.UseVisualStyleBackColor = False
        '
        'lblAutoTime2Hours
        '
        Me.lblAutoTime2Hours.BackColor = System.Drawing.SystemColors.Control
        Me.lblAutoTime2Hours.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAutoTime2Hours.Location = New System.Drawing.Point(10, 44)
        Me.lblAutoTime2Hours.Name = "lblAutoTime2Hours"
        Me.lblAutoTime2Hours.Size = New System.Drawing.Size(154, 20)
        Me.lblAutoTime2Hours.TabIndex = 2
        Me.lblAutoTime2Hours.Text = "P356E: AutoTime 2 Hours"
        Me.lblAutoTime2Hours.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkAutoTime2Friday
        '
        Me.chkAutoTime2Friday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime2Friday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime2Friday.Location = New System.Drawing.Point(10, 170)
        Me.chkAutoTime2Friday.Name = "chkAutoTime2Friday"
        Me.chkAutoTime2Friday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime2Friday.TabIndex = 9
        Me.chkAutoTime2Friday.Text = "P357E6E: Friday"
        Me.chkAutoTime2Friday.UseVisualStyleBackColor = False
        '
        'txtAutoTime2Hours
        '
        Me.txtAutoTime2Hours.Location = New System.Drawing.Point(168, 44)
        Me.txtAutoTime2Hours.MaxLength = 2
        Me.txtAutoTime2Hours.Name = "txtAutoTime2Hours"
        Me.txtAutoTime2Hours.Size = New System.Drawing.Size(31, 20)
        Me.txtAutoTime2Hours.TabIndex = 3
        '
        'chkAutoTime2Thursday
        '
        Me.chkAutoTime2Thursday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime2Thursday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime2Thursday.Location = New System.Drawing.Point(10, 150)
        Me.chkAutoTime2Thursday.Name = "chkAutoTime2Thursday"
        Me.chkAutoTime2Thursday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime2Thursday.TabIndex = 8
        Me.chkAutoTime2Thursday.Text = "P357E5E: Thursday"
        Me.chkAutoTime2Thursday.UseVisualStyleBackColor = False
        '
        'lblAutoTime2Minutes
        '
        Me.lblAutoTime2Minutes.BackColor = System.Drawing.SystemColors.Control
        Me.lblAutoTime2Minutes.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAutoTime2Minutes.Location = New System.Drawing.Point(10, 20)
        Me.lblAutoTime2Minutes.Name = "lblAutoTime2Minutes"
        Me.lblAutoTime2Minutes.Size = New System.Drawing.Size(154, 20)
        Me.lblAutoTime2Minutes.TabIndex = 0
        Me.lblAutoTime2Minutes.Text = "P355E: AutoTime 2 Minutes"
        Me.lblAutoTime2Minutes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAutoTime2Minutes
        '
        Me.txtAutoTime2Minutes.Location = New System.Drawing.Point(168, 20)
        Me.txtAutoTime2Minutes.MaxLength = 2
        Me.txtAutoTime2Minutes.Name = "txtAutoTime2Minutes"
        Me.txtAutoTime2Minutes.Size = New System.Drawing.Size(31, 20)
        Me.txtAutoTime2Minutes.TabIndex = 1
        '
        'chkAutoTime2Wednesday
        '
        Me.chkAutoTime2Wednesday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime2Wednesday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime2Wednesday.Location = New System.Drawing.Point(10, 130)
        Me.chkAutoTime2Wednesday.Name = "chkAutoTime2Wednesday"
        Me.chkAutoTime2Wednesday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime2Wednesday.TabIndex = 7
        Me.chkAutoTime2Wednesday.Text = "P357E4E: Wednesday"
        Me.chkAutoTime2Wednesday.UseVisualStyleBackColor = False
        '
        'chkAutoTime2Tuesday
        '
        Me.chkAutoTime2Tuesday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime2Tuesday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime2Tuesday.Location = New System.Drawing.Point(10, 110)
        Me.chkAutoTime2Tuesday.Name = "chkAutoTime2Tuesday"
        Me.chkAutoTime2Tuesday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime2Tuesday.TabIndex = 6
        Me.chkAutoTime2Tuesday.Text = "P357E3E: Tuesday"
        Me.chkAutoTime2Tuesday.UseVisualStyleBackColor = False
        '
        'chkAutoTime2Monday
        '
        Me.chkAutoTime2Monday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime2Monday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime2Monday.Location = New System.Drawing.Point(10, 90)
        Me.chkAutoTime2Monday.Name = "chkAutoTime2Monday"
        Me.chkAutoTime2Monday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime2Monday.TabIndex = 5
        Me.chkAutoTime2Monday.Text = "P357E2E: Monday"
        Me.chkAutoTime2Monday.UseVisualStyleBackColor = False
        '
        'chkAutoTime2Sunday
        '
        Me.chkAutoTime2Sunday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime2Sunday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime2Sunday.Location = New System.Drawing.Point(10, 70)
        Me.chkAutoTime2Sunday.Name = "chkAutoTime2Sunday"
        Me.chkAutoTime2Sunday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime2Sunday.TabIndex = 4
        Me.chkAutoTime2Sunday.Text = "P357E1E: Sunday"
        Me.chkAutoTime2Sunday.UseVisualStyleBackColor = False
        '
        'grpAutoTime1
        '
        Me.grpAutoTime1.Controls.Add(Me.chkAutoTime1UsesAux56)
        Me.grpAutoTime1.Controls.Add(Me.chkAutoTime1Aux2Pulse)
        Me.grpAutoTime1.Controls.Add(Me.chkAutoTime1Aux2Toggle)
        Me.grpAutoTime1.Controls.Add(Me.chkAutoTime1Aux1Pulse)
        Me.grpAutoTime1.Controls.Add(Me.chkAutoTime1Aux1Toggle)
        Me.grpAutoTime1.Controls.Add(Me.chkAutoTime1MonitorDisarm)
        Me.grpAutoTime1.Controls.Add(Me.chkAutoTime1Area2Disarm)
        Me.grpAutoTime1.Controls.Add(Me.chkAutoTime1Area1Disarm)
        Me.grpAutoTime1.Controls.Add(Me.chkAutoTime1CodeEnable)
        Me.grpAutoTime1.Controls.Add(Me.chkAutoTime1ExtendAutoTime)
        Me.grpAutoTime1.Controls.Add(Me.chkAutoTime1ResetOutputBeeps)
        Me.grpAutoTime1.Controls.Add(Me.chkAutoTime1KeypadBeeps)
        Me.grpAutoTime1.Controls.Add(Me.chkAutoTime1CodeDisable)
        Me.grpAutoTime1.Controls.Add(Me.chkAutoTime1MonitorArm)
        Me.grpAutoTime1.Controls.Add(Me.chkAutoTime1Area2Arm)
        Me.grpAutoTime1.Controls.Add(Me.chkAutoTime1Area1Arm)
        Me.grpAutoTime1.Controls.Add(Me.chkAutoTime1Saturday)
        Me.grpAutoTime1.Controls.Add(Me.lblAutoTime1Hours)
        Me.grpAutoTime1.Controls.Add(Me.chkAutoTime1Friday)
        Me.grpAutoTime1.Controls.Add(Me.txtAutoTime1Hours)
        Me.grpAutoTime1.Controls.Add(Me.chkAutoTime1Thursday)
        Me.grpAutoTime1.Controls.Add(Me.lblAutoTime1Minutes)
        Me.grpAutoTime1.Controls.Add(Me.txtAutoTime1Minutes)
        Me.grpAutoTime1.Controls.Add(Me.chkAutoTime1Wednesday)
        Me.grpAutoTime1.Controls.Add(Me.chkAutoTime1Tuesday)
        Me.grpAutoTime1.Controls.Add(Me.chkAutoTime1Monday)
        Me.grpAutoTime1.Controls.Add(Me.chkAutoTime1Sunday)
        Me.grpAutoTime1.Location = New System.Drawing.Point(16, 16)
        Me.grpAutoTime1.Name = "grpAutoTime1"
        Me.grpAutoTime1.Size = New System.Drawing.Size(665, 212)
        Me.grpAutoTime1.TabIndex = 0
        Me.grpAutoTime1.TabStop = False
        Me.grpAutoTime1.Text = "P350E to P354E: AutoTime 1"
        '
        'chkAutoTime1UsesAux56
        '
        Me.chkAutoTime1UsesAux56.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime1UsesAux56.Enabled = False
        Me.chkAutoTime1UsesAux56.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime1UsesAux56.Location = New System.Drawing.Point(426, 110)
        Me.chkAutoTime1UsesAux56.Name = "chkAutoTime1UsesAux56"
        Me.chkAutoTime1UsesAux56.Size = New System.Drawing.Size(238, 17)
        Me.chkAutoTime1UsesAux56.TabIndex = 22
        Me.chkAutoTime1UsesAux56.Text = "P354E4E: Auto Timer 1 uses AUX5, AUX6"
        Me.chkAutoTime1UsesAux56.UseVisualStyleBackColor = False
        '
        'chkAutoTime1Aux2Pulse
        '
        Me.chkAutoTime1Aux2Pulse.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime1Aux2Pulse.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime1Aux2Pulse.Location = New System.Drawing.Point(426, 190)
        Me.chkAutoTime1Aux2Pulse.Name = "chkAutoTime1Aux2Pulse"
        Me.chkAutoTime1Aux2Pulse.Size = New System.Drawing.Size(238, 17)
        Me.chkAutoTime1Aux2Pulse.TabIndex = 26
        Me.chkAutoTime1Aux2Pulse.Text = "P354E8E: Aux 2 (or Aux 6)  Pulse"
        Me.chkAutoTime1Aux2Pulse.UseVisualStyleBackColor = False
        '
        'chkAutoTime1Aux2Toggle
        '
        Me.chkAutoTime1Aux2Toggle.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime1Aux2Toggle.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime1Aux2Toggle.Location = New System.Drawing.Point(426, 170)
        Me.chkAutoTime1Aux2Toggle.Name = "chkAutoTime1Aux2Toggle"
        Me.chkAutoTime1Aux2Toggle.Size = New System.Drawing.Size(238, 17)
        Me.chkAutoTime1Aux2Toggle.TabIndex = 25
        Me.chkAutoTime1Aux2Toggle.Text = "P354E7E: Aux 2 (or Aux 6) Toggle"
        Me.chkAutoTime1Aux2Toggle.UseVisualStyleBackColor = False
        '
        'chkAutoTime1Aux1Pulse
        '
        Me.chkAutoTime1Aux1Pulse.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime1Aux1Pulse.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime1Aux1Pulse.Location = New System.Drawing.Point(426, 150)
        Me.chkAutoTime1Aux1Pulse.Name = "chkAutoTime1Aux1Pulse"
        Me.chkAutoTime1Aux1Pulse.Size = New System.Drawing.Size(238, 17)
        Me.chkAutoTime1Aux1Pulse.TabIndex = 24
        Me.chkAutoTime1Aux1Pulse.Text = "P354E6E: Aux 1 (or Aux 5) Pulse"
        Me.chkAutoTime1Aux1Pulse.UseVisualStyleBackColor = False
        '
        'chkAutoTime1Aux1Toggle
        '
        Me.chkAutoTime1Aux1Toggle.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime1Aux1Toggle.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime1Aux1Toggle.Location = New System.Drawing.Point(426, 130)
        Me.chkAutoTime1Aux1Toggle.Name = "chkAutoTime1Aux1Toggle"
        Me.chkAutoTime1Aux1Toggle.Size = New System.Drawing.Size(238, 17)
        Me.chkAutoTime1Aux1Toggle.TabIndex = 23
        Me.chkAutoTime1Aux1Toggle.Text = "P354E5E: Aux 1 (or Aux 5) Toggle"
        Me.chkAutoTime1Aux1Toggle.UseVisualStyleBackColor = False
        '
        'chkAutoTime1MonitorDisarm
        '
        Me.chkAutoTime1MonitorDisarm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime1MonitorDisarm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime1MonitorDisarm.Location = New System.Drawing.Point(426, 90)
        Me.chkAutoTime1MonitorDisarm.Name = "chkAutoTime1MonitorDisarm"
        Me.chkAutoTime1MonitorDisarm.Size = New System.Drawing.Size(238, 17)
        Me.chkAutoTime1MonitorDisarm.TabIndex = 21
        Me.chkAutoTime1MonitorDisarm.Text = "P354E3E: Home Mode Disarm"
        Me.chkAutoTime1MonitorDisarm.UseVisualStyleBackColor = False
        '
        'chkAutoTime1Area2Disarm
        '
        Me.chkAutoTime1Area2Disarm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime1Area2Disarm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime1Area2Disarm.Location = New System.Drawing.Point(426, 70)
        Me.chkAutoTime1Area2Disarm.Name = "chkAutoTime1Area2Disarm"
        Me.chkAutoTime1Area2Disarm.Size = New System.Drawing.Size(238, 17)
        Me.chkAutoTime1Area2Disarm.TabIndex = 20
        Me.chkAutoTime1Area2Disarm.Text = "P354E2E: Area 2 Disarm"
        Me.chkAutoTime1Area2Disarm.UseVisualStyleBackColor = False
        '
        'chkAutoTime1Area1Disarm
        '
        Me.chkAutoTime1Area1Disarm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime1Area1Disarm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime1Area1Disarm.Location = New System.Drawing.Point(426, 50)
        Me.chkAutoTime1Area1Disarm.Name = "chkAutoTime1Area1Disarm"
        Me.chkAutoTime1Area1Disarm.Size = New System.Drawing.Size(238, 17)
        Me.chkAutoTime1Area1Disarm.TabIndex = 19
        Me.chkAutoTime1Area1Disarm.Text = "P354E1E: Area 1 Disarm"
        Me.chkAutoTime1Area1Disarm.UseVisualStyleBackColor = False
        '
        'chkAutoTime1CodeEnable
        '
        Me.chkAutoTime1CodeEnable.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime1CodeEnable.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime1CodeEnable.Location = New System.Drawing.Point(220, 110)
        Me.chkAutoTime1CodeEnable.Name = "chkAutoTime1CodeEnable"
        Me.chkAutoTime1CodeEnable.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime1CodeEnable.TabIndex = 14
        Me.chkAutoTime1CodeEnable.Text = "P353E4E: Code Enable"
        Me.chkAutoTime1CodeEnable.UseVisualStyleBackColor = False
        '
        'chkAutoTime1ExtendAutoTime
        '
        Me.chkAutoTime1ExtendAutoTime.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime1ExtendAutoTime.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime1ExtendAutoTime.Location = New System.Drawing.Point(220, 190)
        Me.chkAutoTime1ExtendAutoTime.Name = "chkAutoTime1ExtendAutoTime"
        Me.chkAutoTime1ExtendAutoTime.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime1ExtendAutoTime.TabIndex = 18
        Me.chkAutoTime1ExtendAutoTime.Text = "P353E8E: Extend AutoTime"
        Me.chkAutoTime1ExtendAutoTime.UseVisualStyleBackColor = False
        '
        'chkAutoTime1ResetOutputBeeps
        '
        Me.chkAutoTime1ResetOutputBeeps.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime1ResetOutputBeeps.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime1ResetOutputBeeps.Location = New System.Drawing.Point(220, 170)
        Me.chkAutoTime1ResetOutputBeeps.Name = "chkAutoTime1ResetOutputBeeps"
        Me.chkAutoTime1ResetOutputBeeps.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime1ResetOutputBeeps.TabIndex = 17
        Me.chkAutoTime1ResetOutputBeeps.Text = "P353E7E: Reset Output Beeps"
        Me.chkAutoTime1ResetOutputBeeps.UseVisualStyleBackColor = False
        '
        'chkAutoTime1KeypadBeeps
        '
        Me.chkAutoTime1KeypadBeeps.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime1KeypadBeeps.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime1KeypadBeeps.Location = New System.Drawing.Point(220, 150)
        Me.chkAutoTime1KeypadBeeps.Name = "chkAutoTime1KeypadBeeps"
        Me.chkAutoTime1KeypadBeeps.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime1KeypadBeeps.TabIndex = 16
        Me.chkAutoTime1KeypadBeeps.Text = "P353E6E: Keypad Beeps"
        Me.chkAutoTime1KeypadBeeps.UseVisualStyleBackColor = False
        '
        'chkAutoTime1CodeDisable
        '
        Me.chkAutoTime1CodeDisable.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime1CodeDisable.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime1CodeDisable.Location = New System.Drawing.Point(220, 130)
        Me.chkAutoTime1CodeDisable.Name = "chkAutoTime1CodeDisable"
        Me.chkAutoTime1CodeDisable.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime1CodeDisable.TabIndex = 15
        Me.chkAutoTime1CodeDisable.Text = "P353E5E: Code Disable"
        Me.chkAutoTime1CodeDisable.UseVisualStyleBackColor = False
        '
        'chkAutoTime1MonitorArm
        '
        Me.chkAutoTime1MonitorArm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime1MonitorArm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime1MonitorArm.Location = New System.Drawing.Point(220, 90)
        Me.chkAutoTime1MonitorArm.Name = "chkAutoTime1MonitorArm"
        Me.chkAutoTime1MonitorArm.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime1MonitorArm.TabIndex = 13
        Me.chkAutoTime1MonitorArm.Text = "P353E3E: Home Mode Arm"
        Me.chkAutoTime1MonitorArm.UseVisualStyleBackColor = False
        '
        'chkAutoTime1Area2Arm
        '
        Me.chkAutoTime1Area2Arm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime1Area2Arm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime1Area2Arm.Location = New System.Drawing.Point(220, 70)
        Me.chkAutoTime1Area2Arm.Name = "chkAutoTime1Area2Arm"
        Me.chkAutoTime1Area2Arm.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime1Area2Arm.TabIndex = 12
        Me.chkAutoTime1Area2Arm.Text = "P353E2E: Area 2 Arm"
        Me.chkAutoTime1Area2Arm.UseVisualStyleBackColor = False
        '
        'chkAutoTime1Area1Arm
        '
        Me.chkAutoTime1Area1Arm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime1Area1Arm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime1Area1Arm.Location = New System.Drawing.Point(220, 50)
        Me.chkAutoTime1Area1Arm.Name = "chkAutoTime1Area1Arm"
        Me.chkAutoTime1Area1Arm.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime1Area1Arm.TabIndex = 11
        Me.chkAutoTime1Area1Arm.Text = "P353E1E: Area 1 Arm"
        Me.chkAutoTime1Area1Arm.UseVisualStyleBackColor = False
        '
        'chkAutoTime1Saturday
        '
        Me.chkAutoTime1Saturday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime1Saturday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime1Saturday.Location = New System.Drawing.Point(10, 190)
        Me.chkAutoTime1Saturday.Name = "chkAutoTime1Saturday"
        Me.chkAutoTime1Saturday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime1Saturday.TabIndex = 10
        Me.chkAutoTime1Saturday.Text = "P352E7E: Saturday"
        Me.chkAutoTime1Saturday.UseVisualStyleBackColor = False
        '
        'lblAutoTime1Hours
        '
        Me.lblAutoTime1Hours.BackColor = System.Drawing.SystemColors.Control
        Me.lblAutoTime1Hours.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAutoTime1Hours.Location = New System.Drawing.Point(10, 44)
        Me.lblAutoTime1Hours.Name = "lblAutoTime1Hours"
        Me.lblAutoTime1Hours.Size = New System.Drawing.Size(154, 20)
        Me.lblAutoTime1Hours.TabIndex = 2
        Me.lblAutoTime1Hours.Text = "P351E: AutoTime 1 Hours"
        Me.lblAutoTime1Hours.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkAutoTime1Friday
        '
        Me.chkAutoTime1Friday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime1Friday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime1Friday.Location = New System.Drawing.Point(10, 170)
        Me.chkAutoTime1Friday.Name = "chkAutoTime1Friday"
        Me.chkAutoTime1Friday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime1Friday.TabIndex = 9
        Me.chkAutoTime1Friday.Text = "P352E6E: Friday"
        Me.chkAutoTime1Friday.UseVisualStyleBackColor = False
        '
        'txtAutoTime1Hours
        '
        Me.txtAutoTime1Hours.Location = New System.Drawing.Point(168, 44)
        Me.txtAutoTime1Hours.MaxLength = 2
        Me.txtAutoTime1Hours.Name = "txtAutoTime1Hours"
        Me.txtAutoTime1Hours.Size = New System.Drawing.Size(31, 20)
        Me.txtAutoTime1Hours.TabIndex = 3
        '
        'chkAutoTime1Thursday
        '
        Me.chkAutoTime1Thursday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime1Thursday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime1Thursday.Location = New System.Drawing.Point(10, 150)
        Me.chkAutoTime1Thursday.Name = "chkAutoTime1Thursday"
        Me.chkAutoTime1Thursday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime1Thursday.TabIndex = 8
        Me.chkAutoTime1Thursday.Text = "P352E5E: Thursday"
        Me.chkAutoTime1Thursday.UseVisualStyleBackColor = False
        '
        'lblAutoTime1Minutes
        '
        Me.lblAutoTime1Minutes.BackColor = System.Drawing.SystemColors.Control
        Me.lblAutoTime1Minutes.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAutoTime1Minutes.Location = New System.Drawing.Point(10, 20)
        Me.lblAutoTime1Minutes.Name = "lblAutoTime1Minutes"
        Me.lblAutoTime1Minutes.Size = New System.Drawing.Size(154, 20)
        Me.lblAutoTime1Minutes.TabIndex = 0
        Me.lblAutoTime1Minutes.Text = "P350E: AutoTime 1 Minutes"
        Me.lblAutoTime1Minutes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAutoTime1Minutes
        '
        Me.txtAutoTime1Minutes.Location = New System.Drawing.Point(168, 20)
        Me.txtAutoTime1Minutes.MaxLength = 2
        Me.txtAutoTime1Minutes.Name = "txtAutoTime1Minutes"
        Me.txtAutoTime1Minutes.Size = New System.Drawing.Size(31, 20)
        Me.txtAutoTime1Minutes.TabIndex = 1
        '
        'chkAutoTime1Wednesday
        '
        Me.chkAutoTime1Wednesday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime1Wednesday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime1Wednesday.Location = New System.Drawing.Point(10, 130)
        Me.chkAutoTime1Wednesday.Name = "chkAutoTime1Wednesday"
        Me.chkAutoTime1Wednesday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime1Wednesday.TabIndex = 7
        Me.chkAutoTime1Wednesday.Text = "P352E4E: Wednesday"
        Me.chkAutoTime1Wednesday.UseVisualStyleBackColor = False
        '
        'chkAutoTime1Tuesday
        '
        Me.chkAutoTime1Tuesday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime1Tuesday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime1Tuesday.Location = New System.Drawing.Point(10, 110)
        Me.chkAutoTime1Tuesday.Name = "chkAutoTime1Tuesday"
        Me.chkAutoTime1Tuesday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime1Tuesday.TabIndex = 6
        Me.chkAutoTime1Tuesday.Text = "P352E3E: Tuesday"
        Me.chkAutoTime1Tuesday.UseVisualStyleBackColor = False
        '
        'chkAutoTime1Monday
        '
        Me.chkAutoTime1Monday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime1Monday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime1Monday.Location = New System.Drawing.Point(10, 90)
        Me.chkAutoTime1Monday.Name = "chkAutoTime1Monday"
        Me.chkAutoTime1Monday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime1Monday.TabIndex = 5
        Me.chkAutoTime1Monday.Text = "P352E2E: Monday"
        Me.chkAutoTime1Monday.UseVisualStyleBackColor = False
        '
        'chkAutoTime1Sunday
        '
        Me.chkAutoTime1Sunday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime1Sunday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime1Sunday.Location = New System.Drawing.Point(10, 70)
        Me.chkAutoTime1Sunday.Name = "chkAutoTime1Sunday"
        Me.chkAutoTime1Sunday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime1Sunday.TabIndex = 4
        Me.chkAutoTime1Sunday.Text = "P352E1E: Sunday"
        Me.chkAutoTime1Sunday.UseVisualStyleBackColor = False
        '
        'grpAutoTime3
        '
        Me.grpAutoTime3.Controls.Add(Me.chkAutoTime3UsesAux56)
        Me.grpAutoTime3.Controls.Add(Me.chkAutoTime3Aux2Pulse)
        Me.grpAutoTime3.Controls.Add(Me.chkAutoTime3Aux2Toggle)
        Me.grpAutoTime3.Controls.Add(Me.chkAutoTime3Aux1Pulse)
        Me.grpAutoTime3.Controls.Add(Me.chkAutoTime3Aux1Toggle)
        Me.grpAutoTime3.Controls.Add(Me.chkAutoTime3MonitorDisarm)
        Me.grpAutoTime3.Controls.Add(Me.chkAutoTime3Area2Disarm)
        Me.grpAutoTime3.Controls.Add(Me.chkAutoTime3Area1Disarm)
        Me.grpAutoTime3.Controls.Add(Me.chkAutoTime3CodeEnable)
        Me.grpAutoTime3.Controls.Add(Me.chkAutoTime3ExtendAutoTime)
        Me.grpAutoTime3.Controls.Add(Me.chkAutoTime3ResetOutputBeeps)
        Me.grpAutoTime3.Controls.Add(Me.chkAutoTime3KeypadBeeps)
        Me.grpAutoTime3.Controls.Add(Me.chkAutoTime3CodeDisable)
        Me.grpAutoTime3.Controls.Add(Me.chkAutoTime3MonitorArm)
        Me.grpAutoTime3.Controls.Add(Me.chkAutoTime3Area2Arm)
        Me.grpAutoTime3.Controls.Add(Me.chkAutoTime3Area1Arm)
        Me.grpAutoTime3.Controls.Add(Me.chkAutoTime3Saturday)
        Me.grpAutoTime3.Controls.Add(Me.lblAutoTime3Hours)
        Me.grpAutoTime3.Controls.Add(Me.chkAutoTime3Friday)
        Me.grpAutoTime3.Controls.Add(Me.txtAutoTime3Hours)
        Me.grpAutoTime3.Controls.Add(Me.chkAutoTime3Thursday)
        Me.grpAutoTime3.Controls.Add(Me.lblAutoTime3Minutes)
        Me.grpAutoTime3.Controls.Add(Me.txtAutoTime3Minutes)
        Me.grpAutoTime3.Controls.Add(Me.chkAutoTime3Wednesday)
        Me.grpAutoTime3.Controls.Add(Me.chkAutoTime3Tuesday)
        Me.grpAutoTime3.Controls.Add(Me.chkAutoTime3Monday)
        Me.grpAutoTime3.Controls.Add(Me.chkAutoTime3Sunday)
        Me.grpAutoTime3.Location = New System.Drawing.Point(16, 456)
        Me.grpAutoTime3.Name = "grpAutoTime3"
        Me.grpAutoTime3.Size = New System.Drawing.Size(665, 212)
        Me.grpAutoTime3.TabIndex = 2
        Me.grpAutoTime3.TabStop = False
        Me.grpAutoTime3.Text = "P360E to P364E: AutoTime 3"
        '
        'chkAutoTime3UsesAux56
        '
        Me.chkAutoTime3UsesAux56.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime3UsesAux56.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime3UsesAux56.Location = New System.Drawing.Point(426, 107)
        Me.chkAutoTime3UsesAux56.Name = "chkAutoTime3UsesAux56"
        Me.chkAutoTime3UsesAux56.Size = New System.Drawing.Size(238, 17)
        Me.chkAutoTime3UsesAux56.TabIndex = 22
        Me.chkAutoTime3UsesAux56.Text = "P364E4E: Auto Timer 3 uses AUX5, AUX6"
        Me.chkAutoTime3UsesAux56.UseVisualStyleBackColor = False
        '
        'chkAutoTime3Aux2Pulse
        '
        Me.chkAutoTime3Aux2Pulse.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime3Aux2Pulse.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime3Aux2Pulse.Location = New System.Drawing.Point(426, 187)
        Me.chkAutoTime3Aux2Pulse.Name = "chkAutoTime3Aux2Pulse"
        Me.chkAutoTime3Aux2Pulse.Size = New System.Drawing.Size(238, 17)
        Me.chkAutoTime3Aux2Pulse.TabIndex = 26
        Me.chkAutoTime3Aux2Pulse.Text = "P364E8E: Aux 2 (or Aux 6) Pulse"
        Me.chkAutoTime3Aux2Pulse.UseVisualStyleBackColor = False
        '
        'chkAutoTime3Aux2Toggle
        '
        Me.chkAutoTime3Aux2Toggle.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime3Aux2Toggle.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime3Aux2Toggle.Location = New System.Drawing.Point(426, 167)
        Me.chkAutoTime3Aux2Toggle.Name = "chkAutoTime3Aux2Toggle"
        Me.chkAutoTime3Aux2Toggle.Size = New System.Drawing.Size(238, 17)
        Me.chkAutoTime3Aux2Toggle.TabIndex = 25
        Me.chkAutoTime3Aux2Toggle.Text = "P364E7E: Aux 2 (or Aux 6) Toggle"
        Me.chkAutoTime3Aux2Toggle.UseVisualStyleBackColor = False
        '
        'chkAutoTime3Aux1Pulse
        '
        Me.chkAutoTime3Aux1Pulse.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime3Aux1Pulse.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime3Aux1Pulse.Location = New System.Drawing.Point(426, 147)
        Me.chkAutoTime3Aux1Pulse.Name = "chkAutoTime3Aux1Pulse"
        Me.chkAutoTime3Aux1Pulse.Size = New System.Drawing.Size(238, 17)
        Me.chkAutoTime3Aux1Pulse.TabIndex = 24
        Me.chkAutoTime3Aux1Pulse.Text = "P364E6E: Aux 1 (or Aux 5) Pulse"
        Me.chkAutoTime3Aux1Pulse.UseVisualStyleBackColor = False
        '
        'chkAutoTime3Aux1Toggle
        '
        Me.chkAutoTime3Aux1Toggle.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime3Aux1Toggle.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime3Aux1Toggle.Location = New System.Drawing.Point(426, 127)
        Me.chkAutoTime3Aux1Toggle.Name = "chkAutoTime3Aux1Toggle"
        Me.chkAutoTime3Aux1Toggle.Size = New System.Drawing.Size(238, 17)
        Me.chkAutoTime3Aux1Toggle.TabIndex = 23
        Me.chkAutoTime3Aux1Toggle.Text = "P364E5E: Aux 1 (or Aux 5) Toggle"
        Me.chkAutoTime3Aux1Toggle.UseVisualStyleBackColor = False
        '
        'chkAutoTime3MonitorDisarm
        '
        Me.chkAutoTime3MonitorDisarm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime3MonitorDisarm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime3MonitorDisarm.Location = New System.Drawing.Point(426, 87)
        Me.chkAutoTime3MonitorDisarm.Name = "chkAutoTime3MonitorDisarm"
        Me.chkAutoTime3MonitorDisarm.Size = New System.Drawing.Size(238, 17)
        Me.chkAutoTime3MonitorDisarm.TabIndex = 21
        Me.chkAutoTime3MonitorDisarm.Text = "P364E3E: Home Mode Disarm"
        Me.chkAutoTime3MonitorDisarm.UseVisualStyleBackColor = False
        '
        'chkAutoTime3Area2Disarm
        '
        Me.chkAutoTime3Area2Disarm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime3Area2Disarm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime3Area2Disarm.Location = New System.Drawing.Point(426, 67)
        Me.chkAutoTime3Area2Disarm.Name = "chkAutoTime3Area2Disarm"
        Me.chkAutoTime3Area2Disarm.Size = New System.Drawing.Size(238, 17)
        Me.chkAutoTime3Area2Disarm.TabIndex = 20
        Me.chkAutoTime3Area2Disarm.Text = "P364E2E: Area 2 Disarm"
        Me.chkAutoTime3Area2Disarm.UseVisualStyleBackColor = False
        '
        'chkAutoTime3Area1Disarm
        '
        Me.chkAutoTime3Area1Disarm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime3Area1Disarm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime3Area1Disarm.Location = New System.Drawing.Point(426, 47)
        Me.chkAutoTime3Area1Disarm.Name = "chkAutoTime3Area1Disarm"
        Me.chkAutoTime3Area1Disarm.Size = New System.Drawing.Size(238, 17)
        Me.chkAutoTime3Area1Disarm.TabIndex = 19
        Me.chkAutoTime3Area1Disarm.Text = "P364E1E: Area 1 Disarm"
        Me.chkAutoTime3Area1Disarm.UseVisualStyleBackColor = False
        '
        'chkAutoTime3CodeEnable
        '
        Me.chkAutoTime3CodeEnable.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime3CodeEnable.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime3CodeEnable.Location = New System.Drawing.Point(220, 107)
        Me.chkAutoTime3CodeEnable.Name = "chkAutoTime3CodeEnable"
        Me.chkAutoTime3CodeEnable.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime3CodeEnable.TabIndex = 14
        Me.chkAutoTime3CodeEnable.Text = "P363E4E: Code Enable"
        Me.chkAutoTime3CodeEnable.UseVisualStyleBackColor = False
        '
        'chkAutoTime3ExtendAutoTime
        '
        Me.chkAutoTime3ExtendAutoTime.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime3ExtendAutoTime.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime3ExtendAutoTime.Location = New System.Drawing.Point(220, 187)
        Me.chkAutoTime3ExtendAutoTime.Name = "chkAutoTime3ExtendAutoTime"
        Me.chkAutoTime3ExtendAutoTime.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime3ExtendAutoTime.TabIndex = 18
        Me.chkAutoTime3ExtendAutoTime.Text = "P363E8E: Extend AutoTime"
        Me.chkAutoTime3ExtendAutoTime.UseVisualStyleBackColor = False
        '
        'chkAutoTime3ResetOutputBeeps
        '
        Me.chkAutoTime3ResetOutputBeeps.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime3ResetOutputBeeps.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime3ResetOutputBeeps.Location = New System.Drawing.Point(220, 167)
        Me.chkAutoTime3ResetOutputBeeps.Name = "chkAutoTime3ResetOutputBeeps"
        Me.chkAutoTime3ResetOutputBeeps.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime3ResetOutputBeeps.TabIndex = 17
        Me.chkAutoTime3ResetOutputBeeps.Text = "P363E7E: Reset Output Beeps"
        Me.chkAutoTime3ResetOutputBeeps.UseVisualStyleBackColor = False
        '
        'chkAutoTime3KeypadBeeps
        '
        Me.chkAutoTime3KeypadBeeps.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime3KeypadBeeps.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime3KeypadBeeps.Location = New System.Drawing.Point(220, 147)
        Me.chkAutoTime3KeypadBeeps.Name = "chkAutoTime3KeypadBeeps"
        Me.chkAutoTime3KeypadBeeps.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime3KeypadBeeps.TabIndex = 16
        Me.chkAutoTime3KeypadBeeps.Text = "P363E6E: Keypad Beeps"
        Me.chkAutoTime3KeypadBeeps.UseVisualStyleBackColor = False
        '
        'chkAutoTime3CodeDisable
        '
        Me.chkAutoTime3CodeDisable.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime3CodeDisable.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime3CodeDisable.Location = New System.Drawing.Point(220, 127)
        Me.chkAutoTime3CodeDisable.Name = "chkAutoTime3CodeDisable"
        Me.chkAutoTime3CodeDisable.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime3CodeDisable.TabIndex = 15
        Me.chkAutoTime3CodeDisable.Text = "P363E5E: Code Disable"
        Me.chkAutoTime3CodeDisable.UseVisualStyleBackColor = False
        '
        'chkAutoTime3MonitorArm
        '
        Me.chkAutoTime3MonitorArm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime3MonitorArm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime3MonitorArm.Location = New System.Drawing.Point(220, 87)
        Me.chkAutoTime3MonitorArm.Name = "chkAutoTime3MonitorArm"
        Me.chkAutoTime3MonitorArm.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime3MonitorArm.TabIndex = 13
        Me.chkAutoTime3MonitorArm.Text = "P363E3E: Home Mode Arm"
        Me.chkAutoTime3MonitorArm.UseVisualStyleBackColor = False
        '
        'chkAutoTime3Area2Arm
        '
        Me.chkAutoTime3Area2Arm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime3Area2Arm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime3Area2Arm.Location = New System.Drawing.Point(220, 67)
        Me.chkAutoTime3Area2Arm.Name = "chkAutoTime3Area2Arm"
        Me.chkAutoTime3Area2Arm.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime3Area2Arm.TabIndex = 12
        Me.chkAutoTime3Area2Arm.Text = "P363E2E: Area 2 Arm"
        Me.chkAutoTime3Area2Arm.UseVisualStyleBackColor = False
        '
        'chkAutoTime3Area1Arm
        '
        Me.chkAutoTime3Area1Arm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime3Area1Arm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime3Area1Arm.Location = New System.Drawing.Point(220, 47)
        Me.chkAutoTime3Area1Arm.Name = "chkAutoTime3Area1Arm"
        Me.chkAutoTime3Area1Arm.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime3Area1Arm.TabIndex = 11
        Me.chkAutoTime3Area1Arm.Text = "P363E1E: Area 1 Arm"
        Me.chkAutoTime3Area1Arm.UseVisualStyleBackColor = False
        '
        'chkAutoTime3Saturday
        '
        Me.chkAutoTime3Saturday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime3Saturday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime3Saturday.Location = New System.Drawing.Point(10, 190)
        Me.chkAutoTime3Saturday.Name = "chkAutoTime3Saturday"
        Me.chkAutoTime3Saturday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime3Saturday.TabIndex = 10
        Me.chkAutoTime3Saturday.Text = "P362E7E: Saturday"
        Me.chkAutoTime3Saturday.UseVisualStyleBackColor = False
        '
        'lblAutoTime3Hours
        '
        Me.lblAutoTime3Hours.BackColor = System.Drawing.SystemColors.Control
        Me.lblAutoTime3Hours.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAutoTime3Hours.Location = New System.Drawing.Point(10, 44)
        Me.lblAutoTime3Hours.Name = "lblAutoTime3Hours"
        Me.lblAutoTime3Hours.Size = New System.Drawing.Size(154, 20)
        Me.lblAutoTime3Hours.TabIndex = 2
        Me.lblAutoTime3Hours.Text = "P361E: AutoTime 3 Hours"
        Me.lblAutoTime3Hours.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkAutoTime3Friday
        '
        Me.chkAutoTime3Friday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime3Friday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime3Friday.Location = New System.Drawing.Point(10, 170)
        Me.chkAutoTime3Friday.Name = "chkAutoTime3Friday"
        Me.chkAutoTime3Friday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime3Friday.TabIndex = 9
        Me.chkAutoTime3Friday.Text = "P362E6E: Friday"
        Me.chkAutoTime3Friday.UseVisualStyleBackColor = False
        '
        'txtAutoTime3Hours
        '
        Me.txtAutoTime3Hours.Location = New System.Drawing.Point(168, 44)
        Me.txtAutoTime3Hours.MaxLength = 2
        Me.txtAutoTime3Hours.Name = "txtAutoTime3Hours"
        Me.txtAutoTime3Hours.Size = New System.Drawing.Size(31, 20)
        Me.txtAutoTime3Hours.TabIndex = 3
        '
        'chkAutoTime3Thursday
        '
        Me.chkAutoTime3Thursday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime3Thursday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime3Thursday.Location = New System.Drawing.Point(10, 150)
        Me.chkAutoTime3Thursday.Name = "chkAutoTime3Thursday"
        Me.chkAutoTime3Thursday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime3Thursday.TabIndex = 8
        Me.chkAutoTime3Thursday.Text = "P362E5E: Thursday"
        Me.chkAutoTime3Thursday.UseVisualStyleBackColor = False
        '
        'lblAutoTime3Minutes
        '
        Me.lblAutoTime3Minutes.BackColor = System.Drawing.SystemColors.Control
        Me.lblAutoTime3Minutes.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAutoTime3Minutes.Location = New System.Drawing.Point(10, 20)
        Me.lblAutoTime3Minutes.Name = "lblAutoTime3Minutes"
        Me.lblAutoTime3Minutes.Size = New System.Drawing.Size(154, 20)
        Me.lblAutoTime3Minutes.TabIndex = 0
        Me.lblAutoTime3Minutes.Text = "P360E: AutoTime 3 Minutes"
        Me.lblAutoTime3Minutes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAutoTime3Minutes
        '
        Me.txtAutoTime3Minutes.Location = New System.Drawing.Point(168, 20)
        Me.txtAutoTime3Minutes.MaxLength = 2
        Me.txtAutoTime3Minutes.Name = "txtAutoTime3Minutes"
        Me.txtAutoTime3Minutes.Size = New System.Drawing.Size(31, 20)
        Me.txtAutoTime3Minutes.TabIndex = 1
        '
        'chkAutoTime3Wednesday
        '
        Me.chkAutoTime3Wednesday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime3Wednesday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime3Wednesday.Location = New System.Drawing.Point(10, 130)
        Me.chkAutoTime3Wednesday.Name = "chkAutoTime3Wednesday"
        Me.chkAutoTime3Wednesday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime3Wednesday.TabIndex = 7
        Me.chkAutoTime3Wednesday.Text = "P356E4E: Wednesday"
        Me.chkAutoTime3Wednesday.UseVisualStyleBackColor = False
        '
        'chkAutoTime3Tuesday
        '
        Me.chkAutoTime3Tuesday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime3Tuesday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime3Tuesday.Location = New System.Drawing.Point(10, 110)
        Me.chkAutoTime3Tuesday.Name = "chkAutoTime3Tuesday"
        Me.chkAutoTime3Tuesday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime3Tuesday.TabIndex = 6
        Me.chkAutoTime3Tuesday.Text = "P362E3E: Tuesday"
        Me.chkAutoTime3Tuesday.UseVisualStyleBackColor = False
        '
        'chkAutoTime3Monday
        '
        Me.chkAutoTime3Monday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime3Monday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime3Monday.Location = New System.Drawing.Point(10, 90)
        Me.chkAutoTime3Monday.Name = "chkAutoTime3Monday"
        Me.chkAutoTime3Monday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime3Monday.TabIndex = 5
        Me.chkAutoTime3Monday.Text = "P362E2E: Monday"
        Me.chkAutoTime3Monday.UseVisualStyleBackColor = False
        '
        'chkAutoTime3Sunday
        '
        Me.chkAutoTime3Sunday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime3Sunday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime3Sunday.Location = New System.Drawing.Point(10, 70)
        Me.chkAutoTime3Sunday.Name = "chkAutoTime3Sunday"
        Me.chkAutoTime3Sunday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime3Sunday.TabIndex = 4
        Me.chkAutoTime3Sunday.Text = "P362E1E: Sunday"
        Me.chkAutoTime3Sunday.UseVisualStyleBackColor = False
        '
        'grpAutoTime4
        '
        Me.grpAutoTime4.Controls.Add(Me.chkAutoTime4UsesAux56)
        Me.grpAutoTime4.Controls.Add(Me.chkAutoTime4Aux2Pulse)
        Me.grpAutoTime4.Controls.Add(Me.chkAutoTime4Aux2Toggle)
        Me.grpAutoTime4.Controls.Add(Me.chkAutoTime4Aux1Pulse)
        Me.grpAutoTime4.Controls.Add(Me.chkAutoTime4Aux1Toggle)
        Me.grpAutoTime4.Controls.Add(Me.chkAutoTime4MonitorDisarm)
        Me.grpAutoTime4.Controls.Add(Me.chkAutoTime4Area2Disarm)
        Me.grpAutoTime4.Controls.Add(Me.chkAutoTime4Area1Disarm)
        Me.grpAutoTime4.Controls.Add(Me.chkAutoTime4CodeEnable)
        Me.grpAutoTime4.Controls.Add(Me.chkAutoTime4ExtendAutoTime)
        Me.grpAutoTime4.Controls.Add(Me.chkAutoTime4ResetOutputBeeps)
        Me.grpAutoTime4.Controls.Add(Me.chkAutoTime4KeypadBeeps)
        Me.grpAutoTime4.Controls.Add(Me.chkAutoTime4CodeDisable)
        Me.grpAutoTime4.Controls.Add(Me.chkAutoTime4MonitorArm)
        Me.grpAutoTime4.Controls.Add(Me.chkAutoTime4Area2Arm)
        Me.grpAutoTime4.Controls.Add(Me.chkAutoTime4Area1Arm)
        Me.grpAutoTime4.Controls.Add(Me.chkAutoTime4Saturday)
        Me.grpAutoTime4.Controls.Add(Me.lblAutoTime4Hours)
        Me.grpAutoTime4.Controls.Add(Me.chkAutoTime4Friday)
        Me.grpAutoTime4.Controls.Add(Me.txtAutoTime4Hours)
        Me.grpAutoTime4.Controls.Add(Me.chkAutoTime4Thursday)
        Me.grpAutoTime4.Controls.Add(Me.lblAutoTime4Minutes)
        Me.grpAutoTime4.Controls.Add(Me.txtAutoTime4Minutes)
        Me.grpAutoTime4.Controls.Add(Me.chkAutoTime4Wednesday)
        Me.grpAutoTime4.Controls.Add(Me.chkAutoTime4Tuesday)
        Me.grpAutoTime4.Controls.Add(Me.chkAutoTime4Monday)
        Me.grpAutoTime4.Controls.Add(Me.chkAutoTime4Sunday)
        Me.grpAutoTime4.Location = New System.Drawing.Point(16, 676)
        Me.grpAutoTime4.Name = "grpAutoTime4"
        Me.grpAutoTime4.Size = New System.Drawing.Size(665, 212)
        Me.grpAutoTime4.TabIndex = 3
        Me.grpAutoTime4.TabStop = False
        Me.grpAutoTime4.Text = "P365E to P369E: AutoTime 4"
        '
        'chkAutoTime4UsesAux56
        '
        Me.chkAutoTime4UsesAux56.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime4UsesAux56.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime4UsesAux56.Location = New System.Drawing.Point(426, 110)
        Me.chkAutoTime4UsesAux56.Name = "chkAutoTime4UsesAux56"
        Me.chkAutoTime4UsesAux56.Size = New System.Drawing.Size(238, 17)
        Me.chkAutoTime4UsesAux56.TabIndex = 22
        Me.chkAutoTime4UsesAux56.Text = "P369E4E: Auto Timer 4 uses AUX5, AUX6"
        Me.chkAutoTime4UsesAux56.UseVisualStyleBackColor = False
        '
        'chkAutoTime4Aux2Pulse
        '
        Me.chkAutoTime4Aux2Pulse.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime4Aux2Pulse.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime4Aux2Pulse.Location = New System.Drawing.Point(426, 190)
        Me.chkAutoTime4Aux2Pulse.Name = "chkAutoTime4Aux2Pulse"
        Me.chkAutoTime4Aux2Pulse.Size = New System.Drawing.Size(238, 17)
        Me.chkAutoTime4Aux2Pulse.TabIndex = 26
        Me.chkAutoTime4Aux2Pulse.Text = "P369E8E: Aux 2 (or Aux 6) Pulse"
        Me.chkAutoTime4Aux2Pulse.UseVisualStyleBackColor = False
        '
        'chkAutoTime4Aux2Toggle
        '
        Me.chkAutoTime4Aux2Toggle.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime4Aux2Toggle.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime4Aux2Toggle.Location = New System.Drawing.Point(426, 170)
        Me.chkAutoTime4Aux2Toggle.Name = "chkAutoTime4Aux2Toggle"
        Me.chkAutoTime4Aux2Toggle.Size = New System.Drawing.Size(234, 17)
        Me.chkAutoTime4Aux2Toggle.TabIndex = 25
        Me.chkAutoTime4Aux2Toggle.Text = "P369E7E: Aux 2 (or Aux 6) Toggle"
        Me.chkAutoTime4Aux2Toggle.UseVisualStyleBackColor = False
        '
        'chkAutoTime4Aux1Pulse
        '
        Me.chkAutoTime4Aux1Pulse.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime4Aux1Pulse.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime4Aux1Pulse.Location = New System.Drawing.Point(426, 150)
        Me.chkAutoTime4Aux1Pulse.Name = "chkAutoTime4Aux1Pulse"
        Me.chkAutoTime4Aux1Pulse.Size = New System.Drawing.Size(238, 17)
        Me.chkAutoTime4Aux1Pulse.TabIndex = 24
        Me.chkAutoTime4Aux1Pulse.Text = "P369E6E: Aux 1 (or Aux 5) Pulse"
        Me.chkAutoTime4Aux1Pulse.UseVisualStyleBackColor = False
        '
        'chkAutoTime4Aux1Toggle
        '
        Me.chkAutoTime4Aux1Toggle.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime4Aux1Toggle.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime4Aux1Toggle.Location = New System.Drawing.Point(426, 130)
        Me.chkAutoTime4Aux1Toggle.Name = "chkAutoTime4Aux1Toggle"
        Me.chkAutoTime4Aux1Toggle.Size = New System.Drawing.Size(238, 17)
        Me.chkAutoTime4Aux1Toggle.TabIndex = 23
        Me.chkAutoTime4Aux1Toggle.Text = "P369E5E: Aux 1 (or Aux 5) Toggle"
        Me.chkAutoTime4Aux1Toggle.UseVisualStyleBackColor = False
        '
        'chkAutoTime4MonitorDisarm
        '
        Me.chkAutoTime4MonitorDisarm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime4MonitorDisarm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime4MonitorDisarm.Location = New System.Drawing.Point(426, 90)
        Me.chkAutoTime4MonitorDisarm.Name = "chkAutoTime4MonitorDisarm"
        Me.chkAutoTime4MonitorDisarm.Size = New System.Drawing.Size(238, 17)
        Me.chkAutoTime4MonitorDisarm.TabIndex = 21
        Me.chkAutoTime4MonitorDisarm.Text = "P369E3E: Home Mode Disarm"
        Me.chkAutoTime4MonitorDisarm.UseVisualStyleBackColor = False
        '
        'chkAutoTime4Area2Disarm
        '
        Me.chkAutoTime4Area2Disarm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime4Area2Disarm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime4Area2Disarm.Location = New System.Drawing.Point(426, 70)
        Me.chkAutoTime4Area2Disarm.Name = "chkAutoTime4Area2Disarm"
        Me.chkAutoTime4Area2Disarm.Size = New System.Drawing.Size(238, 17)
        Me.chkAutoTime4Area2Disarm.TabIndex = 20
        Me.chkAutoTime4Area2Disarm.Text = "P369E2E: Area 2 Disarm"
        Me.chkAutoTime4Area2Disarm.UseVisualStyleBackColor = False
        '
        'chkAutoTime4Area1Disarm
        '
        Me.chkAutoTime4Area1Disarm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime4Area1Disarm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime4Area1Disarm.Location = New System.Drawing.Point(426, 50)
        Me.chkAutoTime4Area1Disarm.Name = "chkAutoTime4Area1Disarm"
        Me.chkAutoTime4Area1Disarm.Size = New System.Drawing.Size(238, 17)
        Me.chkAutoTime4Area1Disarm.TabIndex = 19
        Me.chkAutoTime4Area1Disarm.Text = "P369E1E: Area 1 Disarm"
        Me.chkAutoTime4Area1Disarm.UseVisualStyleBackColor = False
        '
        'chkAutoTime4CodeEnable
        '
        Me.chkAutoTime4CodeEnable.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime4CodeEnable.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime4CodeEnable.Location = New System.Drawing.Point(220, 110)
        Me.chkAutoTime4CodeEnable.Name = "chkAutoTime4CodeEnable"
        Me.chkAutoTime4CodeEnable.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime4CodeEnable.TabIndex = 14
        Me.chkAutoTime4CodeEnable.Text = "P368E4E: Code Enable"
        Me.chkAutoTime4CodeEnable.UseVisualStyleBackColor = False
        '
        'chkAutoTime4ExtendAutoTime
        '
        Me.chkAutoTime4ExtendAutoTime.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime4ExtendAutoTime.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime4ExtendAutoTime.Location = New System.Drawing.Point(220, 190)
        Me.chkAutoTime4ExtendAutoTime.Name = "chkAutoTime4ExtendAutoTime"
        Me.chkAutoTime4ExtendAutoTime.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime4ExtendAutoTime.TabIndex = 18
        Me.chkAutoTime4ExtendAutoTime.Text = "P368E8E: Extend AutoTime"
        Me.chkAutoTime4ExtendAutoTime.UseVisualStyleBackColor = False
        '
        'chkAutoTime4ResetOutputBeeps
        '
        Me.chkAutoTime4ResetOutputBeeps.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime4ResetOutputBeeps.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime4ResetOutputBeeps.Location = New System.Drawing.Point(220, 170)
        Me.chkAutoTime4ResetOutputBeeps.Name = "chkAutoTime4ResetOutputBeeps"
        Me.chkAutoTime4ResetOutputBeeps.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime4ResetOutputBeeps.TabIndex = 17
        Me.chkAutoTime4ResetOutputBeeps.Text = "P368E7E: Reset Output Beeps"
        Me.chkAutoTime4ResetOutputBeeps.UseVisualStyleBackColor = False
        '
        'chkAutoTime4KeypadBeeps
        '
        Me.chkAutoTime4KeypadBeeps.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime4KeypadBeeps.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime4KeypadBeeps.Location = New System.Drawing.Point(220, 150)
        Me.chkAutoTime4KeypadBeeps.Name = "chkAutoTime4KeypadBeeps"
        Me.chkAutoTime4KeypadBeeps.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime4KeypadBeeps.TabIndex = 16
        Me.chkAutoTime4KeypadBeeps.Text = "P368E6E: Keypad Beeps"
        Me.chkAutoTime4KeypadBeeps.UseVisualStyleBackColor = False
        '
        'chkAutoTime4CodeDisable
        '
        Me.chkAutoTime4CodeDisable.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime4CodeDisable.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime4CodeDisable.Location = New System.Drawing.Point(220, 130)
        Me.chkAutoTime4CodeDisable.Name = "chkAutoTime4CodeDisable"
        Me.chkAutoTime4CodeDisable.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime4CodeDisable.TabIndex = 15
        Me.chkAutoTime4CodeDisable.Text = "P368E5E: Code Disable"
        Me.chkAutoTime4CodeDisable.UseVisualStyleBackColor = False
        '
        'chkAutoTime4MonitorArm
        '
        Me.chkAutoTime4MonitorArm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime4MonitorArm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime4MonitorArm.Location = New System.Drawing.Point(220, 90)
        Me.chkAutoTime4MonitorArm.Name = "chkAutoTime4MonitorArm"
        Me.chkAutoTime4MonitorArm.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime4MonitorArm.TabIndex = 13
        Me.chkAutoTime4MonitorArm.Text = "P368E3E: Home Mode Arm"
        Me.chkAutoTime4MonitorArm.UseVisualStyleBackColor = False
        '
        'chkAutoTime4Area2Arm
        '
        Me.chkAutoTime4Area2Arm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime4Area2Arm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime4Area2Arm.Location = New System.Drawing.Point(220, 70)
        Me.chkAutoTime4Area2Arm.Name = "chkAutoTime4Area2Arm"
        Me.chkAutoTime4Area2Arm.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime4Area2Arm.TabIndex = 12
        Me.chkAutoTime4Area2Arm.Text = "P368E2E: Area 2 Arm"
        Me.chkAutoTime4Area2Arm.UseVisualStyleBackColor = False
        '
        'chkAutoTime4Area1Arm
        '
        Me.chkAutoTime4Area1Arm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime4Area1Arm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime4Area1Arm.Location = New System.Drawing.Point(220, 50)
        Me.chkAutoTime4Area1Arm.Name = "chkAutoTime4Area1Arm"
        Me.chkAutoTime4Area1Arm.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime4Area1Arm.TabIndex = 11
        Me.chkAutoTime4Area1Arm.Text = "P368E1E: Area 1 Arm"
        Me.chkAutoTime4Area1Arm.UseVisualStyleBackColor = False
        '
        'chkAutoTime4Saturday
        '
        Me.chkAutoTime4Saturday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime4Saturday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime4Saturday.Location = New System.Drawing.Point(10, 190)
        Me.chkAutoTime4Saturday.Name = "chkAutoTime4Saturday"
        Me.chkAutoTime4Saturday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime4Saturday.TabIndex = 10
        Me.chkAutoTime4Saturday.Text = "P367E7E: Saturday"
        Me.chkAutoTime4Saturday.UseVisualStyleBackColor = False
        '
        'lblAutoTime4Hours
        '
        Me.lblAutoTime4Hours.BackColor = System.Drawing.SystemColors.Control
        Me.lblAutoTime4Hours.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAutoTime4Hours.Location = New System.Drawing.Point(10, 44)
        Me.lblAutoTime4Hours.Name = "lblAutoTime4Hours"
        Me.lblAutoTime4Hours.Size = New System.Drawing.Size(154, 20)
        Me.lblAutoTime4Hours.TabIndex = 2
        Me.lblAutoTime4Hours.Text = "P346E: AutoTime 4 Hours"
        Me.lblAutoTime4Hours.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkAutoTime4Friday
        '
        Me.chkAutoTime4Friday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime4Friday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime4Friday.Location = New System.Drawing.Point(10, 170)
        Me.chkAutoTime4Friday.Name = "chkAutoTime4Friday"
        Me.chkAutoTime4Friday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime4Friday.TabIndex = 9
        Me.chkAutoTime4Friday.Text = "P367E6E: Friday"
        Me.chkAutoTime4Friday.UseVisualStyleBackColor = False
        '
        'txtAutoTime4Hours
        '
        Me.txtAutoTime4Hours.Location = New System.Drawing.Point(168, 44)
        Me.txtAutoTime4Hours.MaxLength = 2
        Me.txtAutoTime4Hours.Name = "txtAutoTime4Hours"
        Me.txtAutoTime4Hours.Size = New System.Drawing.Size(31, 20)
        Me.txtAutoTime4Hours.TabIndex = 3
        '
        'chkAutoTime4Thursday
        '
        Me.chkAutoTime4Thursday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime4Thursday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime4Thursday.Location = New System.Drawing.Point(10, 150)
        Me.chkAutoTime4Thursday.Name = "chkAutoTime4Thursday"
        Me.chkAutoTime4Thursday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime4Thursday.TabIndex = 8
        Me.chkAutoTime4Thursday.Text = "P367E5E: Thursday"
        Me.chkAutoTime4Thursday.UseVisualStyleBackColor = False
        '
        'lblAutoTime4Minutes
        '
        Me.lblAutoTime4Minutes.BackColor = System.Drawing.SystemColors.Control
        Me.lblAutoTime4Minutes.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAutoTime4Minutes.Location = New System.Drawing.Point(10, 20)
        Me.lblAutoTime4Minutes.Name = "lblAutoTime4Minutes"
        Me.lblAutoTime4Minutes.Size = New System.Drawing.Size(154, 20)
        Me.lblAutoTime4Minutes.TabIndex = 0
        Me.lblAutoTime4Minutes.Text = "P365E: AutoTime 4 Minutes"
        Me.lblAutoTime4Minutes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAutoTime4Minutes
        '
        Me.txtAutoTime4Minutes.Location = New System.Drawing.Point(168, 20)
        Me.txtAutoTime4Minutes.MaxLength = 2
        Me.txtAutoTime4Minutes.Name = "txtAutoTime4Minutes"
        Me.txtAutoTime4Minutes.Size = New System.Drawing.Size(31, 20)
        Me.txtAutoTime4Minutes.TabIndex = 1
        '
        'chkAutoTime4Wednesday
        '
        Me.chkAutoTime4Wednesday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime4Wednesday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime4Wednesday.Location = New System.Drawing.Point(10, 130)
        Me.chkAutoTime4Wednesday.Name = "chkAutoTime4Wednesday"
        Me.chkAutoTime4Wednesday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime4Wednesday.TabIndex = 7
        Me.chkAutoTime4Wednesday.Text = "P367E4E: Wednesday"
        Me.chkAutoTime4Wednesday.UseVisualStyleBackColor = False
        '
        'chkAutoTime4Tuesday
        '
        Me.chkAutoTime4Tuesday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime4Tuesday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime4Tuesday.Location = New System.Drawing.Point(10, 110)
        Me.chkAutoTime4Tuesday.Name = "chkAutoTime4Tuesday"
        Me.chkAutoTime4Tuesday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime4Tuesday.TabIndex = 6
        Me.chkAutoTime4Tuesday.Text = "P367E3E: Tuesday"
        Me.chkAutoTime4Tuesday.UseVisualStyleBackColor = False
        '
        'chkAutoTime4Monday
        '
        Me.chkAutoTime4Monday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime4Monday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime4Monday.Location = New System.Drawing.Point(10, 90)
        Me.chkAutoTime4Monday.Name = "chkAutoTime4Monday"
        Me.chkAutoTime4Monday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime4Monday.TabIndex = 5
        Me.chkAutoTime4Monday.Text = "P367E2E: Monday"
        Me.chkAutoTime4Monday.UseVisualStyleBackColor = False
        '
        'chkAutoTime4Sunday
        '
        Me.chkAutoTime4Sunday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime4Sunday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime4Sunday.Location = New System.Drawing.Point(10, 70)
        Me.chkAutoTime4Sunday.Name = "chkAutoTime4Sunday"
        Me.chkAutoTime4Sunday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime4Sunday.TabIndex = 4
        Me.chkAutoTime4Sunday.Text = "P367E1E: Sunday"
        Me.chkAutoTime4Sunday.UseVisualStyleBackColor = False
        '
        'grpAutoTime7
        '
        Me.grpAutoTime7.Controls.Add(Me.chkAutoTime7UsesAux78)
        Me.grpAutoTime7.Controls.Add(Me.chkAutoTime7Aux2Pulse)
        Me.grpAutoTime7.Controls.Add(Me.chkAutoTime7Aux2Toggle)
        Me.grpAutoTime7.Controls.Add(Me.chkAutoTime7Aux1Pulse)
        Me.grpAutoTime7.Controls.Add(Me.chkAutoTime7Aux1Toggle)
        Me.grpAutoTime7.Controls.Add(Me.chkAutoTime7MonitorDisarm)
        Me.grpAutoTime7.Controls.Add(Me.chkAutoTime7Area2Disarm)
        Me.grpAutoTime7.Controls.Add(Me.chkAutoTime7Area1Disarm)
        Me.grpAutoTime7.Controls.Add(Me.chkAutoTime7CodeEnable)
        Me.grpAutoTime7.Controls.Add(Me.chkAutoTime7ExtendAutoTime)
        Me.grpAutoTime7.Controls.Add(Me.chkAutoTime7ResetOutputBeeps)
        Me.grpAutoTime7.Controls.Add(Me.chkAutoTime7KeypadBeeps)
        Me.grpAutoTime7.Controls.Add(Me.chkAutoTime7CodeDisable)
        Me.grpAutoTime7.Controls.Add(Me.chkAutoTime7MonitorArm)
        Me.grpAutoTime7.Controls.Add(Me.chkAutoTime7Area2Arm)
        Me.grpAutoTime7.Controls.Add(Me.chkAutoTime7Area1Arm)
        Me.grpAutoTime7.Controls.Add(Me.chkAutoTime7Saturday)
        Me.grpAutoTime7.Controls.Add(Me.lblAutoTime7Hours)
        Me.grpAutoTime7.Controls.Add(Me.chkAutoTime7Friday)
        Me.grpAutoTime7.Controls.Add(Me.txtAutoTime7Hours)
        Me.grpAutoTime7.Controls.Add(Me.chkAutoTime7Thursday)
        Me.grpAutoTime7.Controls.Add(Me.lblAutoTime7Minutes)
        Me.grpAutoTime7.Controls.Add(Me.txtAutoTime7Minutes)
        Me.grpAutoTime7.Controls.Add(Me.chkAutoTime7Wednesday)
        Me.grpAutoTime7.Controls.Add(Me.chkAutoTime7Tuesday)
        Me.grpAutoTime7.Controls.Add(Me.chkAutoTime7Monday)
        Me.grpAutoTime7.Controls.Add(Me.chkAutoTime7Sunday)
        Me.grpAutoTime7.Location = New System.Drawing.Point(16, 1336)
        Me.grpAutoTime7.Name = "grpAutoTime7"
        Me.grpAutoTime7.Size = New System.Drawing.Size(665, 212)
        Me.grpAutoTime7.TabIndex = 6
        Me.grpAutoTime7.TabStop = False
        Me.grpAutoTime7.Text = "P380E to P384E: AutoTime 7"
        '
        'chkAutoTime7UsesAux78
        '
        Me.chkAutoTime7UsesAux78.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime7UsesAux78.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime7UsesAux78.Location = New System.Drawing.Point(426, 110)
        Me.chkAutoTime7UsesAux78.Name = "chkAutoTime7UsesAux78"
        Me.chkAutoTime7UsesAux78.Size = New System.Drawing.Size(234, 17)
        Me.chkAutoTime7UsesAux78.TabIndex = 22
        Me.chkAutoTime7UsesAux78.Text = "P384E4E: Auto Timer 7 uses AUX7, AUX8"
        Me.chkAutoTime7UsesAux78.UseVisualStyleBackColor = False
        '
        'chkAutoTime7Aux2Pulse
        '
        Me.chkAutoTime7Aux2Pulse.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime7Aux2Pulse.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime7Aux2Pulse.Location = New System.Drawing.Point(426, 190)
        Me.chkAutoTime7Aux2Pulse.Name = "chkAutoTime7Aux2Pulse"
        Me.chkAutoTime7Aux2Pulse.Size = New System.Drawing.Size(234, 17)
        Me.chkAutoTime7Aux2Pulse.TabIndex = 26
        Me.chkAutoTime7Aux2Pulse.Text = "P384E8E: Aux 4 (or Aux 8) Pulse"
        Me.chkAutoTime7Aux2Pulse.UseVisualStyleBackColor = False
        '
        'chkAutoTime7Aux2Toggle
        '
        Me.chkAutoTime7Aux2Toggle.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime7Aux2Toggle.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime7Aux2Toggle.Location = New System.Drawing.Point(426, 170)
        Me.chkAutoTime7Aux2Toggle.Name = "chkAutoTime7Aux2Toggle"
        Me.chkAutoTime7Aux2Toggle.Size = New System.Drawing.Size(234, 17)
        Me.chkAutoTime7Aux2Toggle.TabIndex = 25
        Me.chkAutoTime7Aux2Toggle.Text = "P384E7E: Aux 4 (or Aux 8) Toggle"
        Me.chkAutoTime7Aux2Toggle.UseVisualStyleBackColor = False
        '
        'chkAutoTime7Aux1Pulse
        '
        Me.chkAutoTime7Aux1Pulse.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime7Aux1Pulse.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime7Aux1Pulse.Location = New System.Drawing.Point(426, 150)
        Me.chkAutoTime7Aux1Pulse.Name = "chkAutoTime7Aux1Pulse"
        Me.chkAutoTime7Aux1Pulse.Size = New System.Drawing.Size(234, 17)
        Me.chkAutoTime7Aux1Pulse.TabIndex = 24
        Me.chkAutoTime7Aux1Pulse.Text = "P384E6E: Aux 3 (or Aux 7) Pulse"
        Me.chkAutoTime7Aux1Pulse.UseVisualStyleBackColor = False
        '
        'chkAutoTime7Aux1Toggle
        '
        Me.chkAutoTime7Aux1Toggle.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime7Aux1Toggle.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime7Aux1Toggle.Location = New System.Drawing.Point(426, 130)
        Me.chkAutoTime7Aux1Toggle.Name = "chkAutoTime7Aux1Toggle"
        Me.chkAutoTime7Aux1Toggle.Size = New System.Drawing.Size(234, 17)
        Me.chkAutoTime7Aux1Toggle.TabIndex = 23
        Me.chkAutoTime7Aux1Toggle.Text = "P384E5E: Aux 3 (or Aux 7) Toggle"
        Me.chkAutoTime7Aux1Toggle.UseVisualStyleBackColor = False
        '
        'chkAutoTime7MonitorDisarm
        '
        Me.chkAutoTime7MonitorDisarm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime7MonitorDisarm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime7MonitorDisarm.Location = New System.Drawing.Point(426, 90)
        Me.chkAutoTime7MonitorDisarm.Name = "chkAutoTime7MonitorDisarm"
        Me.chkAutoTime7MonitorDisarm.Size = New System.Drawing.Size(234, 17)
        Me.chkAutoTime7MonitorDisarm.TabIndex = 21
        Me.chkAutoTime7MonitorDisarm.Text = "P384E3E: Home Mode Disarm"
        Me.chkAutoTime7MonitorDisarm.UseVisualStyleBackColor = False
        '
        'chkAutoTime7Area2Disarm
        '
        Me.chkAutoTime7Area2Disarm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime7Area2Disarm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime7Area2Disarm.Location = New System.Drawing.Point(426, 70)
        Me.chkAutoTime7Area2Disarm.Name = "chkAutoTime7Area2Disarm"
        Me.chkAutoTime7Area2Disarm.Size = New System.Drawing.Size(234, 17)
        Me.chkAutoTime7Area2Disarm.TabIndex = 20
        Me.chkAutoTime7Area2Disarm.Text = "P384E2E: Area 2 Disarm"
        Me.chkAutoTime7Area2Disarm.UseVisualStyleBackColor = False
        '
        'chkAutoTime7Area1Disarm
        '
        Me.chkAutoTime7Area1Disarm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime7Area1Disarm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime7Area1Disarm.Location = New System.Drawing.Point(426, 50)
        Me.chkAutoTime7Area1Disarm.Name = "chkAutoTime7Area1Disarm"
        Me.chkAutoTime7Area1Disarm.Size = New System.Drawing.Size(234, 17)
        Me.chkAutoTime7Area1Disarm.TabIndex = 19
        Me.chkAutoTime7Area1Disarm.Text = "P384E1E: Area 1 Disarm"
        Me.chkAutoTime7Area1Disarm.UseVisualStyleBackColor = False
        '
        'chkAutoTime7CodeEnable
        '
        Me.chkAutoTime7CodeEnable.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime7CodeEnable.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime7CodeEnable.Location = New System.Drawing.Point(211, 110)
        Me.chkAutoTime7CodeEnable.Name = "chkAutoTime7CodeEnable"
        Me.chkAutoTime7CodeEnable.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime7CodeEnable.TabIndex = 14
        Me.chkAutoTime7CodeEnable.Text = "P383E4E: Code Enable"
        Me.chkAutoTime7CodeEnable.UseVisualStyleBackColor = False
        '
        'chkAutoTime7ExtendAutoTime
        '
        Me.chkAutoTime7ExtendAutoTime.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime7ExtendAutoTime.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime7ExtendAutoTime.Location = New System.Drawing.Point(211, 190)
        Me.chkAutoTime7ExtendAutoTime.Name = "chkAutoTime7ExtendAutoTime"
        Me.chkAutoTime7ExtendAutoTime.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime7ExtendAutoTime.TabIndex = 18
        Me.chkAutoTime7ExtendAutoTime.Text = "P383E8E: Extend AutoTime"
        Me.chkAutoTime7ExtendAutoTime.UseVisualStyleBackColor = False
        '
        'chkAutoTime7ResetOutputBeeps
        '
        Me.chkAutoTime7ResetOutputBeeps.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime7ResetOutputBeeps.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime7ResetOutputBeeps.Location = New System.Drawing.Point(211, 170)
        Me.chkAutoTime7ResetOutputBeeps.Name = "chkAutoTime7ResetOutputBeeps"
        Me.chkAutoTime7ResetOutputBeeps.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime7ResetOutputBeeps.TabIndex = 17
        Me.chkAutoTime7ResetOutputBeeps.Text = "P383E7E: Reset Output Beeps"
        Me.chkAutoTime7ResetOutputBeeps.UseVisualStyleBackColor = False
        '
        'chkAutoTime7KeypadBeeps
        '
        Me.chkAutoTime7KeypadBeeps.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime7KeypadBeeps.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime7KeypadBeeps.Location = New System.Drawing.Point(211, 150)
        Me.chkAutoTime7KeypadBeeps.Name = "chkAutoTime7KeypadBeeps"
        Me.chkAutoTime7KeypadBeeps.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime7KeypadBeeps.TabIndex = 16
        Me.chkAutoTime7KeypadBeeps.Text = "P383E6E: Keypad Beeps"
        Me.chkAutoTime7KeypadBeeps.UseVisualStyleBackColor = False
        '
        'chkAutoTime7CodeDisable
        '
        Me.chkAutoTime7CodeDisable.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime7CodeDisable.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime7CodeDisable.Location = New System.Drawing.Point(211, 130)
        Me.chkAutoTime7CodeDisable.Name = "chkAutoTime7CodeDisable"
        Me.chkAutoTime7CodeDisable.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime7CodeDisable.TabIndex = 15
        Me.chkAutoTime7CodeDisable.Text = "P383E5E: Code Disable"
        Me.chkAutoTime7CodeDisable.UseVisualStyleBackColor = False
        '
        'chkAutoTime7MonitorArm
        '
        Me.chkAutoTime7MonitorArm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime7MonitorArm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime7MonitorArm.Location = New System.Drawing.Point(211, 90)
        Me.chkAutoTime7MonitorArm.Name = "chkAutoTime7MonitorArm"
        Me.chkAutoTime7MonitorArm.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime7MonitorArm.TabIndex = 13
        Me.chkAutoTime7MonitorArm.Text = "P383E3E: Home Mode Arm"
        Me.chkAutoTime7MonitorArm.UseVisualStyleBackColor = False
        '
        'chkAutoTime7Area2Arm
        '
        Me.chkAutoTime7Area2Arm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime7Area2Arm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime7Area2Arm.Location = New System.Drawing.Point(211, 70)
        Me.chkAutoTime7Area2Arm.Name = "chkAutoTime7Area2Arm"
        Me.chkAutoTime7Area2Arm.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime7Area2Arm.TabIndex = 12
        Me.chkAutoTime7Area2Arm.Text = "P383E2E: Area 2 Arm"
        Me.chkAutoTime7Area2Arm.UseVisualStyleBackColor = False
        '
        'chkAutoTime7Area1Arm
        '
        Me.chkAutoTime7Area1Arm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime7Area1Arm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime7Area1Arm.Location = New System.Drawing.Point(211, 50)
        Me.chkAutoTime7Area1Arm.Name = "chkAutoTime7Area1Arm"
        Me.chkAutoTime7Area1Arm.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime7Area1Arm.TabIndex = 11
        Me.chkAutoTime7Area1Arm.Text = "P383E1E: Area 1 Arm"
        Me.chkAutoTime7Area1Arm.UseVisualStyleBackColor = False
        '
        'chkAutoTime7Saturday
        '
        Me.chkAutoTime7Saturday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime7Saturday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime7Saturday.Location = New System.Drawing.Point(10, 190)
        Me.chkAutoTime7Saturday.Name = "chkAutoTime7Saturday"
        Me.chkAutoTime7Saturday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime7Saturday.TabIndex = 10
        Me.chkAutoTime7Saturday.Text = "P382E7E: Saturday"
        Me.chkAutoTime7Saturday.UseVisualStyleBackColor = False
        '
        'lblAutoTime7Hours
        '
        Me.lblAutoTime7Hours.BackColor = System.Drawing.SystemColors.Control
        Me.lblAutoTime7Hours.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAutoTime7Hours.Location = New System.Drawing.Point(10, 44)
        Me.lblAutoTime7Hours.Name = "lblAutoTime7Hours"
        Me.lblAutoTime7Hours.Size = New System.Drawing.Size(154, 20)
        Me.lblAutoTime7Hours.TabIndex = 2
        Me.lblAutoTime7Hours.Text = "P381E: AutoTime 7 Hours"
        Me.lblAutoTime7Hours.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkAutoTime7Friday
        '
        Me.chkAutoTime7Friday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime7Friday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime7Friday.Location = New System.Drawing.Point(10, 170)
        Me.chkAutoTime7Friday.Name = "chkAutoTime7Friday"
        Me.chkAutoTime7Friday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime7Friday.TabIndex = 9
        Me.chkAutoTime7Friday.Text = "P382E6E: Friday"
        Me.chkAutoTime7Friday.UseVisualStyleBackColor = False
        '
        'txtAutoTime7Hours
        '
        Me.txtAutoTime7Hours.Location = New System.Drawing.Point(168, 44)
        Me.txtAutoTime7Hours.MaxLength = 2
        Me.txtAutoTime7Hours.Name = "txtAutoTime7Hours"
        Me.txtAutoTime7Hours.Size = New System.Drawing.Size(31, 20)
        Me.txtAutoTime7Hours.TabIndex = 3
        '
        'chkAutoTime7Thursday
        '
        Me.chkAutoTime7Thursday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime7Thursday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime7Thursday.Location = New System.Drawing.Point(10, 150)
        Me.chkAutoTime7Thursday.Name = "chkAutoTime7Thursday"
        Me.chkAutoTime7Thursday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime7Thursday.TabIndex = 8
        Me.chkAutoTime7Thursday.Text = "P382E5E: Thursday"
        Me.chkAutoTime7Thursday.UseVisualStyleBackColor = False
        '
        'lblAutoTime7Minutes
        '
        Me.lblAutoTime7Minutes.BackColor = System.Drawing.SystemColors.Control
        Me.lblAutoTime7Minutes.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAutoTime7Minutes.Location = New System.Drawing.Point(10, 20)
        Me.lblAutoTime7Minutes.Name = "lblAutoTime7Minutes"
        Me.lblAutoTime7Minutes.Size = New System.Drawing.Size(154, 20)
        Me.lblAutoTime7Minutes.TabIndex = 0
        Me.lblAutoTime7Minutes.Text = "P380E: AutoTime 7 Minutes"
        Me.lblAutoTime7Minutes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAutoTime7Minutes
        '
        Me.txtAutoTime7Minutes.Location = New System.Drawing.Point(168, 20)
        Me.txtAutoTime7Minutes.MaxLength = 2
        Me.txtAutoTime7Minutes.Name = "txtAutoTime7Minutes"
        Me.txtAutoTime7Minutes.Size = New System.Drawing.Size(31, 20)
        Me.txtAutoTime7Minutes.TabIndex = 1
        '
        'chkAutoTime7Wednesday
        '
        Me.chkAutoTime7Wednesday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime7Wednesday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime7Wednesday.Location = New System.Drawing.Point(10, 130)
        Me.chkAutoTime7Wednesday.Name = "chkAutoTime7Wednesday"
        Me.chkAutoTime7Wednesday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime7Wednesday.TabIndex = 7
        Me.chkAutoTime7Wednesday.Text = "P382E4E: Wednesday"
        Me.chkAutoTime7Wednesday.UseVisualStyleBackColor = False
        '
        'chkAutoTime7Tuesday
        '
        Me.chkAutoTime7Tuesday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime7Tuesday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime7Tuesday.Location = New System.Drawing.Point(10, 110)
        Me.chkAutoTime7Tuesday.Name = "chkAutoTime7Tuesday"
        Me.chkAutoTime7Tuesday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime7Tuesday.TabIndex = 6
        Me.chkAutoTime7Tuesday.Text = "P382E3E: Tuesday"
        Me.chkAutoTime7Tuesday.UseVisualStyleBackColor = False
        '
        'chkAutoTime7Monday
        '
        Me.chkAutoTime7Monday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime7Monday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime7Monday.Location = New System.Drawing.Point(10, 90)
        Me.chkAutoTime7Monday.Name = "chkAutoTime7Monday"
        Me.chkAutoTime7Monday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime7Monday.TabIndex = 5
        Me.chkAutoTime7Monday.Text = "P382E2E: Monday"
        Me.chkAutoTime7Monday.UseVisualStyleBackColor = False
        '
        'chkAutoTime7Sunday
        '
        Me.chkAutoTime7Sunday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime7Sunday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime7Sunday.Location = New System.Drawing.Point(10, 70)
        Me.chkAutoTime7Sunday.Name = "chkAutoTime7Sunday"
        Me.chkAutoTime7Sunday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime7Sunday.TabIndex = 4
        Me.chkAutoTime7Sunday.Text = "P382E1E: Sunday"
        Me.chkAutoTime7Sunday.UseVisualStyleBackColor = False
        '
        'grpAutoTime5
        '
        Me.grpAutoTime5.Controls.Add(Me.chkAutoTime5UsesAux78)
        Me.grpAutoTime5.Controls.Add(Me.chkAutoTime5Aux2Pulse)
        Me.grpAutoTime5.Controls.Add(Me.chkAutoTime5Aux2Toggle)
        Me.grpAutoTime5.Controls.Add(Me.chkAutoTime5Aux1Pulse)
        Me.grpAutoTime5.Controls.Add(Me.chkAutoTime5Aux1Toggle)
        Me.grpAutoTime5.Controls.Add(Me.chkAutoTime5MonitorDisarm)
        Me.grpAutoTime5.Controls.Add(Me.chkAutoTime5Area2Disarm)
        Me.grpAutoTime5.Controls.Add(Me.chkAutoTime5Area1Disarm)
        Me.grpAutoTime5.Controls.Add(Me.chkAutoTime5CodeEnable)
        Me.grpAutoTime5.Controls.Add(Me.chkAutoTime5ExtendAutoTime)
        Me.grpAutoTime5.Controls.Add(Me.chkAutoTime5ResetOutputBeeps)
        Me.grpAutoTime5.Controls.Add(Me.chkAutoTime5KeypadBeeps)
        Me.grpAutoTime5.Controls.Add(Me.chkAutoTime5CodeDisable)
        Me.grpAutoTime5.Controls.Add(Me.chkAutoTime5MonitorArm)
        Me.grpAutoTime5.Controls.Add(Me.chkAutoTime5Area2Arm)
        Me.grpAutoTime5.Controls.Add(Me.chkAutoTime5Area1Arm)
        Me.grpAutoTime5.Controls.Add(Me.chkAutoTime5Saturday)
        Me.grpAutoTime5.Controls.Add(Me.lblAutoTime5Hours)
        Me.grpAutoTime5.Controls.Add(Me.chkAutoTime5Friday)
        Me.grpAutoTime5.Controls.Add(Me.txtAutoTime5Hours)
        Me.grpAutoTime5.Controls.Add(Me.chkAutoTime5Thursday)
        Me.grpAutoTime5.Controls.Add(Me.lblAutoTime5Minutes)
        Me.grpAutoTime5.Controls.Add(Me.txtAutoTime5Minutes)
        Me.grpAutoTime5.Controls.Add(Me.chkAutoTime5Wednesday)
        Me.grpAutoTime5.Controls.Add(Me.chkAutoTime5Tuesday)
        Me.grpAutoTime5.Controls.Add(Me.chkAutoTime5Monday)
        Me.grpAutoTime5.Controls.Add(Me.chkAutoTime5Sunday)
        Me.grpAutoTime5.Location = New System.Drawing.Point(16, 896)
        Me.grpAutoTime5.Name = "grpAutoTime5"
        Me.grpAutoTime5.Size = New System.Drawing.Size(665, 212)
        Me.grpAutoTime5.TabIndex = 4
        Me.grpAutoTime5.TabStop = False
        Me.grpAutoTime5.Text = "P370E to P374E: AutoTime 5"
        '
        'chkAutoTime5UsesAux78
        '
        Me.chkAutoTime5UsesAux78.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime5UsesAux78.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime5UsesAux78.Location = New System.Drawing.Point(426, 110)
        Me.chkAutoTime5UsesAux78.Name = "chkAutoTime5UsesAux78"
        Me.chkAutoTime5UsesAux78.Size = New System.Drawing.Size(234, 17)
        Me.chkAutoTime5UsesAux78.TabIndex = 22
        Me.chkAutoTime5UsesAux78.Text = "P374E4E: Auto Timer 5 uses AUX7, AUX8"
        Me.chkAutoTime5UsesAux78.UseVisualStyleBackColor = False
        '
        'chkAutoTime5Aux2Pulse
        '
        Me.chkAutoTime5Aux2Pulse.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime5Aux2Pulse.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime5Aux2Pulse.Location = New System.Drawing.Point(426, 190)
        Me.chkAutoTime5Aux2Pulse.Name = "chkAutoTime5Aux2Pulse"
        Me.chkAutoTime5Aux2Pulse.Size = New System.Drawing.Size(234, 17)
        Me.chkAutoTime5Aux2Pulse.TabIndex = 26
        Me.chkAutoTime5Aux2Pulse.Text = "P374E8E: Aux 4 (or Aux 8) Pulse"
        Me.chkAutoTime5Aux2Pulse.UseVisualStyleBackColor = False
        '
        'chkAutoTime5Aux2Toggle
        '
        Me.chkAutoTime5Aux2Toggle.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime5Aux2Toggle.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime5Aux2Toggle.Location = New System.Drawing.Point(426, 170)
        Me.chkAutoTime5Aux2Toggle.Name = "chkAutoTime5Aux2Toggle"
        Me.chkAutoTime5Aux2Toggle.Size = New System.Drawing.Size(234, 17)
        Me.chkAutoTime5Aux2Toggle.TabIndex = 25
        Me.chkAutoTime5Aux2Toggle.Text = "P374E7E: Aux 4 (or Aux 8) Toggle"
        Me.chkAutoTime5Aux2Toggle.UseVisualStyleBackColor = False
        '
        'chkAutoTime5Aux1Pulse
        '
        Me.chkAutoTime5Aux1Pulse.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime5Aux1Pulse.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime5Aux1Pulse.Location = New System.Drawing.Point(426, 150)
        Me.chkAutoTime5Aux1Pulse.Name = "chkAutoTime5Aux1Pulse"
        Me.chkAutoTime5Aux1Pulse.Size = New System.Drawing.Size(234, 17)
        Me.chkAutoTime5Aux1Pulse.TabIndex = 24
        Me.chkAutoTime5Aux1Pulse.Text = "P374E6E: Aux 3 (or Aux 7) Pulse"
        Me.chkAutoTime5Aux1Pulse.UseVisualStyleBackColor = False
        '
        'chkAutoTime5Aux1Toggle
        '
        Me.chkAutoTime5Aux1Toggle.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime5Aux1Toggle.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime5Aux1Toggle.Location = New System.Drawing.Point(426, 130)
        Me.chkAutoTime5Aux1Toggle.Name = "chkAutoTime5Aux1Toggle"
        Me.chkAutoTime5Aux1Toggle.Size = New System.Drawing.Size(234, 17)
        Me.chkAutoTime5Aux1Toggle.TabIndex = 23
        Me.chkAutoTime5Aux1Toggle.Text = "P374E5E: Aux 3 (or Aux 7) Toggle"
        Me.chkAutoTime5Aux1Toggle.UseVisualStyleBackColor = False
        '
        'chkAutoTime5MonitorDisarm
        '
        Me.chkAutoTime5MonitorDisarm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime5MonitorDisarm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime5MonitorDisarm.Location = New System.Drawing.Point(426, 90)
        Me.chkAutoTime5MonitorDisarm.Name = "chkAutoTime5MonitorDisarm"
        Me.chkAutoTime5MonitorDisarm.Size = New System.Drawing.Size(234, 17)
        Me.chkAutoTime5MonitorDisarm.TabIndex = 21
        Me.chkAutoTime5MonitorDisarm.Text = "P374E3E: Home Mode Disarm"
        Me.chkAutoTime5MonitorDisarm.UseVisualStyleBackColor = False
        '
        'chkAutoTime5Area2Disarm
        '
        Me.chkAutoTime5Area2Disarm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime5Area2Disarm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime5Area2Disarm.Location = New System.Drawing.Point(426, 70)
        Me.chkAutoTime5Area2Disarm.Name = "chkAutoTime5Area2Disarm"
        Me.chkAutoTime5Area2Disarm.Size = New System.Drawing.Size(234, 17)
        Me.chkAutoTime5Area2Disarm.TabIndex = 20
        Me.chkAutoTime5Area2Disarm.Text = "P374E2E: Area 2 Disarm"
        Me.chkAutoTime5Area2Disarm.UseVisualStyleBackColor = False
        '
        'chkAutoTime5Area1Disarm
        '
        Me.chkAutoTime5Area1Disarm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime5Area1Disarm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime5Area1Disarm.Location = New System.Drawing.Point(426, 50)
        Me.chkAutoTime5Area1Disarm.Name = "chkAutoTime5Area1Disarm"
        Me.chkAutoTime5Area1Disarm.Size = New System.Drawing.Size(234, 17)
        Me.chkAutoTime5Area1Disarm.TabIndex = 19
        Me.chkAutoTime5Area1Disarm.Text = "P374E1E: Area 1 Disarm"
        Me.chkAutoTime5Area1Disarm.UseVisualStyleBackColor = False
        '
        'chkAutoTime5CodeEnable
        '
        Me.chkAutoTime5CodeEnable.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime5CodeEnable.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime5CodeEnable.Location = New System.Drawing.Point(220, 110)
        Me.chkAutoTime5CodeEnable.Name = "chkAutoTime5CodeEnable"
        Me.chkAutoTime5CodeEnable.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime5CodeEnable.TabIndex = 14
        Me.chkAutoTime5CodeEnable.Text = "P373E4E: Code Enable"
        Me.chkAutoTime5CodeEnable.UseVisualStyleBackColor = False
        '
        'chkAutoTime5ExtendAutoTime
        '
        Me.chkAutoTime5ExtendAutoTime.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime5ExtendAutoTime.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime5ExtendAutoTime.Location = New System.Drawing.Point(220, 190)
        Me.chkAutoTime5ExtendAutoTime.Name = "chkAutoTime5ExtendAutoTime"
        Me.chkAutoTime5ExtendAutoTime.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime5ExtendAutoTime.TabIndex = 18
        Me.chkAutoTime5ExtendAutoTime.Text = "P373E8E: Extend AutoTime"
        Me.chkAutoTime5ExtendAutoTime.UseVisualStyleBackColor = False
        '
        'chkAutoTime5ResetOutputBeeps
        '
        Me.chkAutoTime5ResetOutputBeeps.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime5ResetOutputBeeps.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime5ResetOutputBeeps.Location = New System.Drawing.Point(220, 170)
        Me.chkAutoTime5ResetOutputBeeps.Name = "chkAutoTime5ResetOutputBeeps"
        Me.chkAutoTime5ResetOutputBeeps.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime5ResetOutputBeeps.TabIndex = 17
        Me.chkAutoTime5ResetOutputBeeps.Text = "P373E7E: Reset Output Beeps"
        Me.chkAutoTime5ResetOutputBeeps.UseVisualStyleBackColor = False
        '
        'chkAutoTime5KeypadBeeps
        '
        Me.chkAutoTime5KeypadBeeps.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime5KeypadBeeps.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime5KeypadBeeps.Location = New System.Drawing.Point(220, 150)
        Me.chkAutoTime5KeypadBeeps.Name = "chkAutoTime5KeypadBeeps"
        Me.chkAutoTime5KeypadBeeps.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime5KeypadBeeps.TabIndex = 16
        Me.chkAutoTime5KeypadBeeps.Text = "P373E6E: Keypad Beeps"
        Me.chkAutoTime5KeypadBeeps.UseVisualStyleBackColor = False
        '
        'chkAutoTime5CodeDisable
        '
        Me.chkAutoTime5CodeDisable.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime5CodeDisable.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime5CodeDisable.Location = New System.Drawing.Point(220, 130)
        Me.chkAutoTime5CodeDisable.Name = "chkAutoTime5CodeDisable"
        Me.chkAutoTime5CodeDisable.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime5CodeDisable.TabIndex = 15
        Me.chkAutoTime5CodeDisable.Text = "P373E5E: Code Disable"
        Me.chkAutoTime5CodeDisable.UseVisualStyleBackColor = False
        '
        'chkAutoTime5MonitorArm
        '
        Me.chkAutoTime5MonitorArm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime5MonitorArm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime5MonitorArm.Location = New System.Drawing.Point(220, 90)
        Me.chkAutoTime5MonitorArm.Name = "chkAutoTime5MonitorArm"
        Me.chkAutoTime5MonitorArm.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime5MonitorArm.TabIndex = 13
        Me.chkAutoTime5MonitorArm.Text = "P373E3E: Home Mode Arm"
        Me.chkAutoTime5MonitorArm.UseVisualStyleBackColor = False
        '
        'chkAutoTime5Area2Arm
        '
        Me.chkAutoTime5Area2Arm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime5Area2Arm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime5Area2Arm.Location = New System.Drawing.Point(220, 70)
        Me.chkAutoTime5Area2Arm.Name = "chkAutoTime5Area2Arm"
        Me.chkAutoTime5Area2Arm.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime5Area2Arm.TabIndex = 12
        Me.chkAutoTime5Area2Arm.Text = "P373E2E: Area 2 Arm"
        Me.chkAutoTime5Area2Arm.UseVisualStyleBackColor = False
        '
        'chkAutoTime5Area1Arm
        '
        Me.chkAutoTime5Area1Arm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime5Area1Arm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime5Area1Arm.Location = New System.Drawing.Point(220, 50)
        Me.chkAutoTime5Area1Arm.Name = "chkAutoTime5Area1Arm"
        Me.chkAutoTime5Area1Arm.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime5Area1Arm.TabIndex = 11
        Me.chkAutoTime5Area1Arm.Text = "P373E1E: Area 1 Arm"
        Me.chkAutoTime5Area1Arm.UseVisualStyleBackColor = False
        '
        'chkAutoTime5Saturday
        '
        Me.chkAutoTime5Saturday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime5Saturday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime5Saturday.Location = New System.Drawing.Point(10, 190)
        Me.chkAutoTime5Saturday.Name = "chkAutoTime5Saturday"
        Me.chkAutoTime5Saturday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime5Saturday.TabIndex = 10
        Me.chkAutoTime5Saturday.Text = "P372E7E: Saturday"
        Me.chkAutoTime5Saturday.UseVisualStyleBackColor = False
        '
        'lblAutoTime5Hours
        '
        Me.lblAutoTime5Hours.BackColor = System.Drawing.SystemColors.Control
        Me.lblAutoTime5Hours.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAutoTime5Hours.Location = New System.Drawing.Point(10, 44)
        Me.lblAutoTime5Hours.Name = "lblAutoTime5Hours"
        Me.lblAutoTime5Hours.Size = New System.Drawing.Size(154, 20)
        Me.lblAutoTime5Hours.TabIndex = 2
        Me.lblAutoTime5Hours.Text = "P371E: AutoTime 5 Hours"
        Me.lblAutoTime5Hours.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkAutoTime5Friday
        '
        Me.chkAutoTime5Friday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime5Friday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime5Friday.Location = New System.Drawing.Point(10, 170)
        Me.chkAutoTime5Friday.Name = "chkAutoTime5Friday"
        Me.chkAutoTime5Friday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime5Friday.TabIndex = 9
        Me.chkAutoTime5Friday.Text = "P372E6E: Friday"
        Me.chkAutoTime5Friday.UseVisualStyleBackColor = False
        '
        'txtAutoTime5Hours
        '
        Me.txtAutoTime5Hours.Location = New System.Drawing.Point(168, 44)
        Me.txtAutoTime5Hours.MaxLength = 2
        Me.txtAutoTime5Hours.Name = "txtAutoTime5Hours"
        Me.txtAutoTime5Hours.Size = New System.Drawing.Size(31, 20)
        Me.txtAutoTime5Hours.TabIndex = 3
        '
        'chkAutoTime5Thursday
        '
        Me.chkAutoTime5Thursday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime5Thursday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime5Thursday.Location = New System.Drawing.Point(10, 150)
        Me.chkAutoTime5Thursday.Name = "chkAutoTime5Thursday"
        Me.chkAutoTime5Thursday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime5Thursday.TabIndex = 8
        Me.chkAutoTime5Thursday.Text = "P372E5E: Thursday"
        Me.chkAutoTime5Thursday.UseVisualStyleBackColor = False
        '
        'lblAutoTime5Minutes
        '
        Me.lblAutoTime5Minutes.BackColor = System.Drawing.SystemColors.Control
        Me.lblAutoTime5Minutes.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAutoTime5Minutes.Location = New System.Drawing.Point(10, 20)
        Me.lblAutoTime5Minutes.Name = "lblAutoTime5Minutes"
        Me.lblAutoTime5Minutes.Size = New System.Drawing.Size(154, 20)
        Me.lblAutoTime5Minutes.TabIndex = 0
        Me.lblAutoTime5Minutes.Text = "P370E: AutoTime 5 Minutes"
        Me.lblAutoTime5Minutes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAutoTime5Minutes
        '
        Me.txtAutoTime5Minutes.Location = New System.Drawing.Point(168, 20)
        Me.txtAutoTime5Minutes.MaxLength = 2
        Me.txtAutoTime5Minutes.Name = "txtAutoTime5Minutes"
        Me.txtAutoTime5Minutes.Size = New System.Drawing.Size(31, 20)
        Me.txtAutoTime5Minutes.TabIndex = 1
        '
        'chkAutoTime5Wednesday
        '
        Me.chkAutoTime5Wednesday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime5Wednesday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime5Wednesday.Location = New System.Drawing.Point(10, 130)
        Me.chkAutoTime5Wednesday.Name = "chkAutoTime5Wednesday"
        Me.chkAutoTime5Wednesday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime5Wednesday.TabIndex = 7
        Me.chkAutoTime5Wednesday.Text = "P372E4E: Wednesday"
        Me.chkAutoTime5Wednesday.UseVisualStyleBackColor = False
        '
        'chkAutoTime5Tuesday
        '
        Me.chkAutoTime5Tuesday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime5Tuesday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime5Tuesday.Location = New System.Drawing.Point(10, 110)
        Me.chkAutoTime5Tuesday.Name = "chkAutoTime5Tuesday"
        Me.chkAutoTime5Tuesday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime5Tuesday.TabIndex = 6
        Me.chkAutoTime5Tuesday.Text = "P372E3E: Tuesday"
        Me.chkAutoTime5Tuesday.UseVisualStyleBackColor = False
        '
        'chkAutoTime5Monday
        '
        Me.chkAutoTime5Monday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime5Monday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime5Monday.Location = New System.Drawing.Point(10, 90)
        Me.chkAutoTime5Monday.Name = "chkAutoTime5Monday"
        Me.chkAutoTime5Monday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime5Monday.TabIndex = 5
        Me.chkAutoTime5Monday.Text = "P372E2E: Monday"
        Me.chkAutoTime5Monday.UseVisualStyleBackColor = False
        '
        'chkAutoTime5Sunday
        '
        Me.chkAutoTime5Sunday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime5Sunday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime5Sunday.Location = New System.Drawing.Point(10, 70)
        Me.chkAutoTime5Sunday.Name = "chkAutoTime5Sunday"
        Me.chkAutoTime5Sunday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime5Sunday.TabIndex = 4
        Me.chkAutoTime5Sunday.Text = "P372E1E: Sunday"
        Me.chkAutoTime5Sunday.UseVisualStyleBackColor = False
        '
        'grpAutoTime8
        '
        Me.grpAutoTime8.Controls.Add(Me.chkAutoTime8UsesAux78)
        Me.grpAutoTime8.Controls.Add(Me.chkAutoTime8Aux2Pulse)
        Me.grpAutoTime8.Controls.Add(Me.chkAutoTime8Aux2Toggle)
        Me.grpAutoTime8.Controls.Add(Me.chkAutoTime8Aux1Pulse)
        Me.grpAutoTime8.Controls.Add(Me.chkAutoTime8Aux1Toggle)
        Me.grpAutoTime8.Controls.Add(Me.chkAutoTime8MonitorDisarm)
        Me.grpAutoTime8.Controls.Add(Me.chkAutoTime8Area2Disarm)
        Me.grpAutoTime8.Controls.Add(Me.chkAutoTime8Area1Disarm)
        Me.grpAutoTime8.Controls.Add(Me.chkAutoTime8CodeEnable)
        Me.grpAutoTime8.Controls.Add(Me.chkAutoTime8ExtendAutoTime)
        Me.grpAutoTime8.Controls.Add(Me.chkAutoTime8ResetOutputBeeps)
        Me.grpAutoTime8.Controls.Add(Me.chkAutoTime8KeypadBeeps)
        Me.grpAutoTime8.Controls.Add(Me.chkAutoTime8CodeDisable)
        Me.grpAutoTime8.Controls.Add(Me.chkAutoTime8MonitorArm)
        Me.grpAutoTime8.Controls.Add(Me.chkAutoTime8Area2Arm)
        Me.grpAutoTime8.Controls.Add(Me.chkAutoTime8Area1Arm)
        Me.grpAutoTime8.Controls.Add(Me.chkAutoTime8Saturday)
        Me.grpAutoTime8.Controls.Add(Me.lblAutoTime8Hours)
        Me.grpAutoTime8.Controls.Add(Me.chkAutoTime8Friday)
        Me.grpAutoTime8.Controls.Add(Me.txtAutoTime8Hours)
        Me.grpAutoTime8.Controls.Add(Me.chkAutoTime8Thursday)
        Me.grpAutoTime8.Controls.Add(Me.lblAutoTime8Minutes)
        Me.grpAutoTime8.Controls.Add(Me.txtAutoTime8Minutes)
        Me.grpAutoTime8.Controls.Add(Me.chkAutoTime8Wednesday)
        Me.grpAutoTime8.Controls.Add(Me.chkAutoTime8Tuesday)
        Me.grpAutoTime8.Controls.Add(Me.chkAutoTime8Monday)
        Me.grpAutoTime8.Controls.Add(Me.chkAutoTime8Sunday)
        Me.grpAutoTime8.Location = New System.Drawing.Point(16, 1556)
        Me.grpAutoTime8.Name = "grpAutoTime8"
        Me.grpAutoTime8.Size = New System.Drawing.Size(665, 212)
        Me.grpAutoTime8.TabIndex = 7
        Me.grpAutoTime8.TabStop = False
        Me.grpAutoTime8.Text = "P385E to P389E: AutoTime 8"
        '
        'chkAutoTime8UsesAux78
        '
        Me.chkAutoTime8UsesAux78.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime8UsesAux78.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime8UsesAux78.Location = New System.Drawing.Point(426, 107)
        Me.chkAutoTime8UsesAux78.Name = "chkAutoTime8UsesAux78"
        Me.chkAutoTime8UsesAux78.Size = New System.Drawing.Size(234, 17)
        Me.chkAutoTime8UsesAux78.TabIndex = 22
        Me.chkAutoTime8UsesAux78.Text = "P389E4E: Auto Timer 8 uses AUX7, AUX8"
        Me.chkAutoTime8UsesAux78.UseVisualStyleBackColor = False
        '
        'chkAutoTime8Aux2Pulse
        '
        Me.chkAutoTime8Aux2Pulse.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime8Aux2Pulse.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime8Aux2Pulse.Location = New System.Drawing.Point(426, 187)
        Me.chkAutoTime8Aux2Pulse.Name = "chkAutoTime8Aux2Pulse"
        Me.chkAutoTime8Aux2Pulse.Size = New System.Drawing.Size(234, 17)
        Me.chkAutoTime8Aux2Pulse.TabIndex = 26
        Me.chkAutoTime8Aux2Pulse.Text = "P389E8E: Aux 4 (or Aux 8) Pulse"
        Me.chkAutoTime8Aux2Pulse.UseVisualStyleBackColor = False
        '
        'chkAutoTime8Aux2Toggle
        '
        Me.chkAutoTime8Aux2Toggle.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime8Aux2Toggle.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime8Aux2Toggle.Location = New System.Drawing.Point(426, 167)
        Me.chkAutoTime8Aux2Toggle.Name = "chkAutoTime8Aux2Toggle"
        Me.chkAutoTime8Aux2Toggle.Size = New System.Drawing.Size(234, 17)
        Me.chkAutoTime8Aux2Toggle.TabIndex = 25
        Me.chkAutoTime8Aux2Toggle.Text = "P389E7E: Aux 4 (or Aux 8) Toggle"
        Me.chkAutoTime8Aux2Toggle.UseVisualStyleBackColor = False
        '
        'chkAutoTime8Aux1Pulse
        '
        Me.chkAutoTime8Aux1Pulse.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime8Aux1Pulse.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime8Aux1Pulse.Location = New System.Drawing.Point(426, 147)
        Me.chkAutoTime8Aux1Pulse.Name = "chkAutoTime8Aux1Pulse"
        Me.chkAutoTime8Aux1Pulse.Size = New System.Drawing.Size(234, 17)
        Me.chkAutoTime8Aux1Pulse.TabIndex = 24
        Me.chkAutoTime8Aux1Pulse.Text = "P389E6E: Aux 3 (or Aux 7) Pulse"
        Me.chkAutoTime8Aux1Pulse.UseVisualStyleBackColor = False
        '
        'chkAutoTime8Aux1Toggle
        '
        Me.chkAutoTime8Aux1Toggle.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime8Aux1Toggle.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime8Aux1Toggle.Location = New System.Drawing.Point(426, 127)
        Me.chkAutoTime8Aux1Toggle.Name = "chkAutoTime8Aux1Toggle"
        Me.chkAutoTime8Aux1Toggle.Size = New System.Drawing.Size(234, 17)
        Me.chkAutoTime8Aux1Toggle.TabIndex = 23
        Me.chkAutoTime8Aux1Toggle.Text = "P389E5E: Aux 3 (or Aux 7) Toggle"
        Me.chkAutoTime8Aux1Toggle.UseVisualStyleBackColor = False
        '
        'chkAutoTime8MonitorDisarm
        '
        Me.chkAutoTime8MonitorDisarm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime8MonitorDisarm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime8MonitorDisarm.Location = New System.Drawing.Point(426, 87)
        Me.chkAutoTime8MonitorDisarm.Name = "chkAutoTime8MonitorDisarm"
        Me.chkAutoTime8MonitorDisarm.Size = New System.Drawing.Size(234, 17)
        Me.chkAutoTime8MonitorDisarm.TabIndex = 21
        Me.chkAutoTime8MonitorDisarm.Text = "P389E3E: Home Mode Disarm"
        Me.chkAutoTime8MonitorDisarm.UseVisualStyleBackColor = False
        '
        'chkAutoTime8Area2Disarm
        '
        Me.chkAutoTime8Area2Disarm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime8Area2Disarm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime8Area2Disarm.Location = New System.Drawing.Point(426, 67)
        Me.chkAutoTime8Area2Disarm.Name = "chkAutoTime8Area2Disarm"
        Me.chkAutoTime8Area2Disarm.Size = New System.Drawing.Size(234, 17)
        Me.chkAutoTime8Area2Disarm.TabIndex = 20
        Me.chkAutoTime8Area2Disarm.Text = "P389E2E: Area 2 Disarm"
        Me.chkAutoTime8Area2Disarm.UseVisualStyleBackColor = False
        '
        'chkAutoTime8Area1Disarm
        '
        Me.chkAutoTime8Area1Disarm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime8Area1Disarm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime8Area1Disarm.Location = New System.Drawing.Point(426, 47)
        Me.chkAutoTime8Area1Disarm.Name = "chkAutoTime8Area1Disarm"
        Me.chkAutoTime8Area1Disarm.Size = New System.Drawing.Size(234, 17)
        Me.chkAutoTime8Area1Disarm.TabIndex = 19
        Me.chkAutoTime8Area1Disarm.Text = "P389E1E: Area 1 Disarm"
        Me.chkAutoTime8Area1Disarm.UseVisualStyleBackColor = False
        '
        'chkAutoTime8CodeEnable
        '
        Me.chkAutoTime8CodeEnable.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime8CodeEnable.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime8CodeEnable.Location = New System.Drawing.Point(211, 107)
        Me.chkAutoTime8CodeEnable.Name = "chkAutoTime8CodeEnable"
        Me.chkAutoTime8CodeEnable.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime8CodeEnable.TabIndex = 14
        Me.chkAutoTime8CodeEnable.Text = "P388E4E: Code Enable"
        Me.chkAutoTime8CodeEnable.UseVisualStyleBackColor = False
        '
        'chkAutoTime8ExtendAutoTime
        '
        Me.chkAutoTime8ExtendAutoTime.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime8ExtendAutoTime.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime8ExtendAutoTime.Location = New System.Drawing.Point(211, 187)
        Me.chkAutoTime8ExtendAutoTime.Name = "chkAutoTime8ExtendAutoTime"
        Me.chkAutoTime8ExtendAutoTime.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime8ExtendAutoTime.TabIndex = 18
        Me.chkAutoTime8ExtendAutoTime.Text = "P388E8E: Extend AutoTime"
        Me.chkAutoTime8ExtendAutoTime.UseVisualStyleBackColor = False
        '
        'chkAutoTime8ResetOutputBeeps
        '
        Me.chkAutoTime8ResetOutputBeeps.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime8ResetOutputBeeps.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime8ResetOutputBeeps.Location = New System.Drawing.Point(211, 167)
        Me.chkAutoTime8ResetOutputBeeps.Name = "chkAutoTime8ResetOutputBeeps"
        Me.chkAutoTime8ResetOutputBeeps.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime8ResetOutputBeeps.TabIndex = 17
        Me.chkAutoTime8ResetOutputBeeps.Text = "P388E7E: Reset Output Beeps"
        Me.chkAutoTime8ResetOutputBeeps.UseVisualStyleBackColor = False
        '
        'chkAutoTime8KeypadBeeps
        '
        Me.chkAutoTime8KeypadBeeps.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime8KeypadBeeps.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime8KeypadBeeps.Location = New System.Drawing.Point(211, 147)
        Me.chkAutoTime8KeypadBeeps.Name = "chkAutoTime8KeypadBeeps"
        Me.chkAutoTime8KeypadBeeps.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime8KeypadBeeps.TabIndex = 16
        Me.chkAutoTime8KeypadBeeps.Text = "P388E6E: Keypad Beeps"
        Me.chkAutoTime8KeypadBeeps.UseVisualStyleBackColor = False
        '
        'chkAutoTime8CodeDisable
        '
        Me.chkAutoTime8CodeDisable.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime8CodeDisable.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime8CodeDisable.Location = New System.Drawing.Point(211, 127)
        Me.chkAutoTime8CodeDisable.Name = "chkAutoTime8CodeDisable"
        Me.chkAutoTime8CodeDisable.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime8CodeDisable.TabIndex = 15
        Me.chkAutoTime8CodeDisable.Text = "P388E5E: Code Disable"
        Me.chkAutoTime8CodeDisable.UseVisualStyleBackColor = False
        '
        'chkAutoTime8MonitorArm
        '
        Me.chkAutoTime8MonitorArm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime8MonitorArm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime8MonitorArm.Location = New System.Drawing.Point(211, 87)
        Me.chkAutoTime8MonitorArm.Name = "chkAutoTime8MonitorArm"
        Me.chkAutoTime8MonitorArm.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime8MonitorArm.TabIndex = 13
        Me.chkAutoTime8MonitorArm.Text = "P388E3E: Home Mode Arm"
        Me.chkAutoTime8MonitorArm.UseVisualStyleBackColor = False
        '
        'chkAutoTime8Area2Arm
        '
        Me.chkAutoTime8Area2Arm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime8Area2Arm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime8Area2Arm.Location = New System.Drawing.Point(211, 67)
        Me.chkAutoTime8Area2Arm.Name = "chkAutoTime8Area2Arm"
        Me.chkAutoTime8Area2Arm.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime8Area2Arm.TabIndex = 12
        Me.chkAutoTime8Area2Arm.Text = "P388E2E: Area 2 Arm"
        Me.chkAutoTime8Area2Arm.UseVisualStyleBackColor = False
        '
        'chkAutoTime8Area1Arm
        '
        Me.chkAutoTime8Area1Arm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime8Area1Arm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime8Area1Arm.Location = New System.Drawing.Point(211, 47)
        Me.chkAutoTime8Area1Arm.Name = "chkAutoTime8Area1Arm"
        Me.chkAutoTime8Area1Arm.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime8Area1Arm.TabIndex = 11
        Me.chkAutoTime8Area1Arm.Text = "P388E1E: Area 1 Arm"
        Me.chkAutoTime8Area1Arm.UseVisualStyleBackColor = False
        '
        'chkAutoTime8Saturday
        '
        Me.chkAutoTime8Saturday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime8Saturday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime8Saturday.Location = New System.Drawing.Point(10, 190)
        Me.chkAutoTime8Saturday.Name = "chkAutoTime8Saturday"
        Me.chkAutoTime8Saturday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime8Saturday.TabIndex = 10
        Me.chkAutoTime8Saturday.Text = "P387E7E: Saturday"
        Me.chkAutoTime8Saturday.UseVisualStyleBackColor = False
        '
        'lblAutoTime8Hours
        '
        Me.lblAutoTime8Hours.BackColor = System.Drawing.SystemColors.Control
        Me.lblAutoTime8Hours.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAutoTime8Hours.Location = New System.Drawing.Point(10, 44)
        Me.lblAutoTime8Hours.Name = "lblAutoTime8Hours"
        Me.lblAutoTime8Hours.Size = New System.Drawing.Size(154, 20)
        Me.lblAutoTime8Hours.TabIndex = 2
        Me.lblAutoTime8Hours.Text = "P386E: AutoTime 8 Hours"
        Me.lblAutoTime8Hours.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkAutoTime8Friday
        '
        Me.chkAutoTime8Friday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime8Friday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime8Friday.Location = New System.Drawing.Point(10, 170)
        Me.chkAutoTime8Friday.Name = "chkAutoTime8Friday"
        Me.chkAutoTime8Friday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime8Friday.TabIndex = 9
        Me.chkAutoTime8Friday.Text = "P387E6E: Friday"
        Me.chkAutoTime8Friday.UseVisualStyleBackColor = False
        '
        'txtAutoTime8Hours
        '
        Me.txtAutoTime8Hours.Location = New System.Drawing.Point(168, 44)
        Me.txtAutoTime8Hours.MaxLength = 2
        Me.txtAutoTime8Hours.Name = "txtAutoTime8Hours"
        Me.txtAutoTime8Hours.Size = New System.Drawing.Size(31, 20)
        Me.txtAutoTime8Hours.TabIndex = 3
        '
        'chkAutoTime8Thursday
        '
        Me.chkAutoTime8Thursday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime8Thursday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime8Thursday.Location = New System.Drawing.Point(10, 150)
        Me.chkAutoTime8Thursday.Name = "chkAutoTime8Thursday"
        Me.chkAutoTime8Thursday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime8Thursday.TabIndex = 8
        Me.chkAutoTime8Thursday.Text = "P387E5E: Thursday"
        Me.chkAutoTime8Thursday.UseVisualStyleBackColor = False
        '
        'lblAutoTime8Minutes
        '
        Me.lblAutoTime8Minutes.BackColor = System.Drawing.SystemColors.Control
        Me.lblAutoTime8Minutes.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAutoTime8Minutes.Location = New System.Drawing.Point(10, 20)
        Me.lblAutoTime8Minutes.Name = "lblAutoTime8Minutes"
        Me.lblAutoTime8Minutes.Size = New System.Drawing.Size(154, 20)
        Me.lblAutoTime8Minutes.TabIndex = 0
        Me.lblAutoTime8Minutes.Text = "P385E: AutoTime 8 Minutes"
        Me.lblAutoTime8Minutes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAutoTime8Minutes
        '
        Me.txtAutoTime8Minutes.Location = New System.Drawing.Point(168, 20)
        Me.txtAutoTime8Minutes.MaxLength = 2
        Me.txtAutoTime8Minutes.Name = "txtAutoTime8Minutes"
        Me.txtAutoTime8Minutes.Size = New System.Drawing.Size(31, 20)
        Me.txtAutoTime8Minutes.TabIndex = 1
        '
        'chkAutoTime8Wednesday
        '
        Me.chkAutoTime8Wednesday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime8Wednesday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime8Wednesday.Location = New System.Drawing.Point(10, 130)
        Me.chkAutoTime8Wednesday.Name = "chkAutoTime8Wednesday"
        Me.chkAutoTime8Wednesday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime8Wednesday.TabIndex = 7
        Me.chkAutoTime8Wednesday.Text = "P387E4E: Wednesday"
        Me.chkAutoTime8Wednesday.UseVisualStyleBackColor = False
        '
        'chkAutoTime8Tuesday
        '
        Me.chkAutoTime8Tuesday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime8Tuesday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime8Tuesday.Location = New System.Drawing.Point(10, 110)
        Me.chkAutoTime8Tuesday.Name = "chkAutoTime8Tuesday"
        Me.chkAutoTime8Tuesday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime8Tuesday.TabIndex = 6
        Me.chkAutoTime8Tuesday.Text = "P387E3E: Tuesday"
        Me.chkAutoTime8Tuesday.UseVisualStyleBackColor = False
        '
        'chkAutoTime8Monday
        '
        Me.chkAutoTime8Monday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime8Monday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime8Monday.Location = New System.Drawing.Point(10, 90)
        Me.chkAutoTime8Monday.Name = "chkAutoTime8Monday"
        Me.chkAutoTime8Monday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime8Monday.TabIndex = 5
        Me.chkAutoTime8Monday.Text = "P387E2E: Monday"
        Me.chkAutoTime8Monday.UseVisualStyleBackColor = False
        '
        'chkAutoTime8Sunday
        '
        Me.chkAutoTime8Sunday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime8Sunday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime8Sunday.Location = New System.Drawing.Point(10, 70)
        Me.chkAutoTime8Sunday.Name = "chkAutoTime8Sunday"
        Me.chkAutoTime8Sunday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime8Sunday.TabIndex = 4
        Me.chkAutoTime8Sunday.Text = "P387E1E: Sunday"
        Me.chkAutoTime8Sunday.UseVisualStyleBackColor = False
        '
        'grpAutoTime6
        '
        Me.grpAutoTime6.Controls.Add(Me.chkAutoTime6UsesAux78)
        Me.grpAutoTime6.Controls.Add(Me.chkAutoTime6Aux2Pulse)
        Me.grpAutoTime6.Controls.Add(Me.chkAutoTime6Aux2Toggle)
        Me.grpAutoTime6.Controls.Add(Me.chkAutoTime6Aux1Pulse)
        Me.grpAutoTime6.Controls.Add(Me.chkAutoTime6Aux1Toggle)
        Me.grpAutoTime6.Controls.Add(Me.chkAutoTime6MonitorDisarm)
        Me.grpAutoTime6.Controls.Add(Me.chkAutoTime6Area2Disarm)
        Me.grpAutoTime6.Controls.Add(Me.chkAutoTime6Area1Disarm)
        Me.grpAutoTime6.Controls.Add(Me.chkAutoTime6CodeEnable)
        Me.grpAutoTime6.Controls.Add(Me.chkAutoTime6ExtendAutoTime)
        Me.grpAutoTime6.Controls.Add(Me.chkAutoTime6ResetOutputBeeps)
        Me.grpAutoTime6.Controls.Add(Me.chkAutoTime6KeypadBeeps)
        Me.grpAutoTime6.Controls.Add(Me.chkAutoTime6CodeDisable)
        Me.grpAutoTime6.Controls.Add(Me.chkAutoTime6MonitorArm)
        Me.grpAutoTime6.Controls.Add(Me.chkAutoTime6Area2Arm)
        Me.grpAutoTime6.Controls.Add(Me.chkAutoTime6Area1Arm)
        Me.grpAutoTime6.Controls.Add(Me.chkAutoTime6Saturday)
        Me.grpAutoTime6.Controls.Add(Me.lblAutoTime6Hours)
        Me.grpAutoTime6.Controls.Add(Me.chkAutoTime6Friday)
        Me.grpAutoTime6.Controls.Add(Me.txtAutoTime6Hours)
        Me.grpAutoTime6.Controls.Add(Me.chkAutoTime6Thursday)
        Me.grpAutoTime6.Controls.Add(Me.lblAutoTime6Minutes)
        Me.grpAutoTime6.Controls.Add(Me.txtAutoTime6Minutes)
        Me.grpAutoTime6.Controls.Add(Me.chkAutoTime6Wednesday)
        Me.grpAutoTime6.Controls.Add(Me.chkAutoTime6Tuesday)
        Me.grpAutoTime6.Controls.Add(Me.chkAutoTime6Monday)
        Me.grpAutoTime6.Controls.Add(Me.chkAutoTime6Sunday)
        Me.grpAutoTime6.Location = New System.Drawing.Point(16, 1116)
        Me.grpAutoTime6.Name = "grpAutoTime6"
        Me.grpAutoTime6.Size = New System.Drawing.Size(665, 212)
        Me.grpAutoTime6.TabIndex = 5
        Me.grpAutoTime6.TabStop = False
        Me.grpAutoTime6.Text = "P375E to P379E: AutoTime 6"
        '
        'chkAutoTime6UsesAux78
        '
        Me.chkAutoTime6UsesAux78.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime6UsesAux78.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime6UsesAux78.Location = New System.Drawing.Point(426, 110)
        Me.chkAutoTime6UsesAux78.Name = "chkAutoTime6UsesAux78"
        Me.chkAutoTime6UsesAux78.Size = New System.Drawing.Size(234, 17)
        Me.chkAutoTime6UsesAux78.TabIndex = 22
        Me.chkAutoTime6UsesAux78.Text = "P379E4E: Auto Timer 6 uses AUX7, AUX8"
        Me.chkAutoTime6UsesAux78.UseVisualStyleBackColor = False
        '
        'chkAutoTime6Aux2Pulse
        '
        Me.chkAutoTime6Aux2Pulse.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime6Aux2Pulse.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime6Aux2Pulse.Location = New System.Drawing.Point(426, 190)
        Me.chkAutoTime6Aux2Pulse.Name = "chkAutoTime6Aux2Pulse"
        Me.chkAutoTime6Aux2Pulse.Size = New System.Drawing.Size(234, 17)
        Me.chkAutoTime6Aux2Pulse.TabIndex = 26
        Me.chkAutoTime6Aux2Pulse.Text = "P379E8E: Aux 4 (or Aux 8) Pulse"
        Me.chkAutoTime6Aux2Pulse.UseVisualStyleBackColor = False
        '
        'chkAutoTime6Aux2Toggle
        '
        Me.chkAutoTime6Aux2Toggle.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime6Aux2Toggle.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime6Aux2Toggle.Location = New System.Drawing.Point(426, 170)
        Me.chkAutoTime6Aux2Toggle.Name = "chkAutoTime6Aux2Toggle"
        Me.chkAutoTime6Aux2Toggle.Size = New System.Drawing.Size(234, 17)
        Me.chkAutoTime6Aux2Toggle.TabIndex = 25
        Me.chkAutoTime6Aux2Toggle.Text = "P379E7E: Aux 4 (or Aux 8) Toggle"
        Me.chkAutoTime6Aux2Toggle.UseVisualStyleBackColor = False
        '
        'chkAutoTime6Aux1Pulse
        '
        Me.chkAutoTime6Aux1Pulse.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime6Aux1Pulse.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime6Aux1Pulse.Location = New System.Drawing.Point(426, 150)
        Me.chkAutoTime6Aux1Pulse.Name = "chkAutoTime6Aux1Pulse"
        Me.chkAutoTime6Aux1Pulse.Size = New System.Drawing.Size(234, 17)
        Me.chkAutoTime6Aux1Pulse.TabIndex = 24
        Me.chkAutoTime6Aux1Pulse.Text = "P379E6E: Aux 3 (or Aux 7) Pulse"
        Me.chkAutoTime6Aux1Pulse.UseVisualStyleBackColor = False
        '
        'chkAutoTime6Aux1Toggle
        '
        Me.chkAutoTime6Aux1Toggle.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime6Aux1Toggle.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime6Aux1Toggle.Location = New System.Drawing.Point(426, 130)
        Me.chkAutoTime6Aux1Toggle.Name = "chkAutoTime6Aux1Toggle"
        Me.chkAutoTime6Aux1Toggle.Size = New System.Drawing.Size(234, 17)
        Me.chkAutoTime6Aux1Toggle.TabIndex = 23
        Me.chkAutoTime6Aux1Toggle.Text = "P379E5E: Aux 3 (or Aux 7) Toggle"
        Me.chkAutoTime6Aux1Toggle.UseVisualStyleBackColor = False
        '
        'chkAutoTime6MonitorDisarm
        '
        Me.chkAutoTime6MonitorDisarm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime6MonitorDisarm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime6MonitorDisarm.Location = New System.Drawing.Point(426, 90)
        Me.chkAutoTime6MonitorDisarm.Name = "chkAutoTime6MonitorDisarm"
        Me.chkAutoTime6MonitorDisarm.Size = New System.Drawing.Size(234, 17)
        Me.chkAutoTime6MonitorDisarm.TabIndex = 21
        Me.chkAutoTime6MonitorDisarm.Text = "P379E3E: Home Mode Disarm"
        Me.chkAutoTime6MonitorDisarm.UseVisualStyleBackColor = False
        '
        'chkAutoTime6Area2Disarm
        '
        Me.chkAutoTime6Area2Disarm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime6Area2Disarm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime6Area2Disarm.Location = New System.Drawing.Point(426, 70)
        Me.chkAutoTime6Area2Disarm.Name = "chkAutoTime6Area2Disarm"
        Me.chkAutoTime6Area2Disarm.Size = New System.Drawing.Size(234, 17)
        Me.chkAutoTime6Area2Disarm.TabIndex = 20
        Me.chkAutoTime6Area2Disarm.Text = "P379E2E: Area 2 Disarm"
        Me.chkAutoTime6Area2Disarm.UseVisualStyleBackColor = False
        '
        'chkAutoTime6Area1Disarm
        '
        Me.chkAutoTime6Area1Disarm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime6Area1Disarm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime6Area1Disarm.Location = New System.Drawing.Point(426, 50)
        Me.chkAutoTime6Area1Disarm.Name = "chkAutoTime6Area1Disarm"
        Me.chkAutoTime6Area1Disarm.Size = New System.Drawing.Size(234, 17)
        Me.chkAutoTime6Area1Disarm.TabIndex = 19
        Me.chkAutoTime6Area1Disarm.Text = "P379E1E: Area 1 Disarm"
        Me.chkAutoTime6Area1Disarm.UseVisualStyleBackColor = False
        '
        'chkAutoTime6CodeEnable
        '
        Me.chkAutoTime6CodeEnable.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime6CodeEnable.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime6CodeEnable.Location = New System.Drawing.Point(211, 110)
        Me.chkAutoTime6CodeEnable.Name = "chkAutoTime6CodeEnable"
        Me.chkAutoTime6CodeEnable.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime6CodeEnable.TabIndex = 14
        Me.chkAutoTime6CodeEnable.Text = "P378E4E: Code Enable"
        Me.chkAutoTime6CodeEnable.UseVisualStyleBackColor = False
        '
        'chkAutoTime6ExtendAutoTime
        '
        Me.chkAutoTime6ExtendAutoTime.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime6ExtendAutoTime.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime6ExtendAutoTime.Location = New System.Drawing.Point(211, 190)
        Me.chkAutoTime6ExtendAutoTime.Name = "chkAutoTime6ExtendAutoTime"
        Me.chkAutoTime6ExtendAutoTime.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime6ExtendAutoTime.TabIndex = 18
        Me.chkAutoTime6ExtendAutoTime.Text = "P378E8E: Extend AutoTime"
        Me.chkAutoTime6ExtendAutoTime.UseVisualStyleBackColor = False
        '
        'chkAutoTime6ResetOutputBeeps
        '
        Me.chkAutoTime6ResetOutputBeeps.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime6ResetOutputBeeps.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime6ResetOutputBeeps.Location = New System.Drawing.Point(211, 170)
        Me.chkAutoTime6ResetOutputBeeps.Name = "chkAutoTime6ResetOutputBeeps"
        Me.chkAutoTime6ResetOutputBeeps.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime6ResetOutputBeeps.TabIndex = 17
        Me.chkAutoTime6ResetOutputBeeps.Text = "P378E7E: Reset Output Beeps"
        Me.chkAutoTime6ResetOutputBeeps.UseVisualStyleBackColor = False
        '
        'chkAutoTime6KeypadBeeps
        '
        Me.chkAutoTime6KeypadBeeps.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime6KeypadBeeps.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime6KeypadBeeps.Location = New System.Drawing.Point(211, 150)
        Me.chkAutoTime6KeypadBeeps.Name = "chkAutoTime6KeypadBeeps"
        Me.chkAutoTime6KeypadBeeps.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime6KeypadBeeps.TabIndex = 16
        Me.chkAutoTime6KeypadBeeps.Text = "P378E6E: Keypad Beeps"
        Me.chkAutoTime6KeypadBeeps.UseVisualStyleBackColor = False
        '
        'chkAutoTime6CodeDisable
        '
        Me.chkAutoTime6CodeDisable.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime6CodeDisable.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime6CodeDisable.Location = New System.Drawing.Point(211, 130)
        Me.chkAutoTime6CodeDisable.Name = "chkAutoTime6CodeDisable"
        Me.chkAutoTime6CodeDisable.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime6CodeDisable.TabIndex = 15
        Me.chkAutoTime6CodeDisable.Text = "P378E5E: Code Disable"
        Me.chkAutoTime6CodeDisable.UseVisualStyleBackColor = False
        '
        'chkAutoTime6MonitorArm
        '
        Me.chkAutoTime6MonitorArm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime6MonitorArm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime6MonitorArm.Location = New System.Drawing.Point(211, 90)
        Me.chkAutoTime6MonitorArm.Name = "chkAutoTime6MonitorArm"
        Me.chkAutoTime6MonitorArm.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime6MonitorArm.TabIndex = 13
        Me.chkAutoTime6MonitorArm.Text = "P378E3E: Home Mode Arm"
        Me.chkAutoTime6MonitorArm.UseVisualStyleBackColor = False
        '
        'chkAutoTime6Area2Arm
        '
        Me.chkAutoTime6Area2Arm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime6Area2Arm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime6Area2Arm.Location = New System.Drawing.Point(211, 70)
        Me.chkAutoTime6Area2Arm.Name = "chkAutoTime6Area2Arm"
        Me.chkAutoTime6Area2Arm.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime6Area2Arm.TabIndex = 12
        Me.chkAutoTime6Area2Arm.Text = "P378E2E: Area 2 Arm"
        Me.chkAutoTime6Area2Arm.UseVisualStyleBackColor = False
        '
        'chkAutoTime6Area1Arm
        '
        Me.chkAutoTime6Area1Arm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime6Area1Arm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime6Area1Arm.Location = New System.Drawing.Point(211, 50)
        Me.chkAutoTime6Area1Arm.Name = "chkAutoTime6Area1Arm"
        Me.chkAutoTime6Area1Arm.Size = New System.Drawing.Size(200, 17)
        Me.chkAutoTime6Area1Arm.TabIndex = 11
        Me.chkAutoTime6Area1Arm.Text = "P378E1E: Area 1 Arm"
        Me.chkAutoTime6Area1Arm.UseVisualStyleBackColor = False
        '
        'chkAutoTime6Saturday
        '
        Me.chkAutoTime6Saturday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime6Saturday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime6Saturday.Location = New System.Drawing.Point(10, 190)
        Me.chkAutoTime6Saturday.Name = "chkAutoTime6Saturday"
        Me.chkAutoTime6Saturday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime6Saturday.TabIndex = 10
        Me.chkAutoTime6Saturday.Text = "P377E7E: Saturday"
        Me.chkAutoTime6Saturday.UseVisualStyleBackColor = False
        '
        'lblAutoTime6Hours
        '
        Me.lblAutoTime6Hours.BackColor = System.Drawing.SystemColors.Control
        Me.lblAutoTime6Hours.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAutoTime6Hours.Location = New System.Drawing.Point(10, 44)
        Me.lblAutoTime6Hours.Name = "lblAutoTime6Hours"
        Me.lblAutoTime6Hours.Size = New System.Drawing.Size(154, 20)
        Me.lblAutoTime6Hours.TabIndex = 2
        Me.lblAutoTime6Hours.Text = "P376E: AutoTime 6 Hours"
        Me.lblAutoTime6Hours.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkAutoTime6Friday
        '
        Me.chkAutoTime6Friday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime6Friday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime6Friday.Location = New System.Drawing.Point(10, 170)
        Me.chkAutoTime6Friday.Name = "chkAutoTime6Friday"
        Me.chkAutoTime6Friday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime6Friday.TabIndex = 9
        Me.chkAutoTime6Friday.Text = "P377E6E: Friday"
        Me.chkAutoTime6Friday.UseVisualStyleBackColor = False
        '
        'txtAutoTime6Hours
        '
        Me.txtAutoTime6Hours.Location = New System.Drawing.Point(168, 44)
        Me.txtAutoTime6Hours.MaxLength = 2
        Me.txtAutoTime6Hours.Name = "txtAutoTime6Hours"
        Me.txtAutoTime6Hours.Size = New System.Drawing.Size(31, 20)
        Me.txtAutoTime6Hours.TabIndex = 3
        '
        'chkAutoTime6Thursday
        '
        Me.chkAutoTime6Thursday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime6Thursday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime6Thursday.Location = New System.Drawing.Point(10, 150)
        Me.chkAutoTime6Thursday.Name = "chkAutoTime6Thursday"
        Me.chkAutoTime6Thursday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime6Thursday.TabIndex = 8
        Me.chkAutoTime6Thursday.Text = "P377E5E: Thursday"
        Me.chkAutoTime6Thursday.UseVisualStyleBackColor = False
        '
        'lblAutoTime6Minutes
        '
        Me.lblAutoTime6Minutes.BackColor = System.Drawing.SystemColors.Control
        Me.lblAutoTime6Minutes.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAutoTime6Minutes.Location = New System.Drawing.Point(10, 20)
        Me.lblAutoTime6Minutes.Name = "lblAutoTime6Minutes"
        Me.lblAutoTime6Minutes.Size = New System.Drawing.Size(154, 20)
        Me.lblAutoTime6Minutes.TabIndex = 0
        Me.lblAutoTime6Minutes.Text = "P375E: AutoTime 6 Minutes"
        Me.lblAutoTime6Minutes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAutoTime6Minutes
        '
        Me.txtAutoTime6Minutes.Location = New System.Drawing.Point(168, 20)
        Me.txtAutoTime6Minutes.MaxLength = 2
        Me.txtAutoTime6Minutes.Name = "txtAutoTime6Minutes"
        Me.txtAutoTime6Minutes.Size = New System.Drawing.Size(31, 20)
        Me.txtAutoTime6Minutes.TabIndex = 1
        '
        'chkAutoTime6Wednesday
        '
        Me.chkAutoTime6Wednesday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime6Wednesday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime6Wednesday.Location = New System.Drawing.Point(10, 130)
        Me.chkAutoTime6Wednesday.Name = "chkAutoTime6Wednesday"
        Me.chkAutoTime6Wednesday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime6Wednesday.TabIndex = 7
        Me.chkAutoTime6Wednesday.Text = "P377E4E: Wednesday"
        Me.chkAutoTime6Wednesday.UseVisualStyleBackColor = False
        '
        'chkAutoTime6Tuesday
        '
        Me.chkAutoTime6Tuesday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime6Tuesday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime6Tuesday.Location = New System.Drawing.Point(10, 110)
        Me.chkAutoTime6Tuesday.Name = "chkAutoTime6Tuesday"
        Me.chkAutoTime6Tuesday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime6Tuesday.TabIndex = 6
        Me.chkAutoTime6Tuesday.Text = "P377E3E: Tuesday"
        Me.chkAutoTime6Tuesday.UseVisualStyleBackColor = False
        '
        'chkAutoTime6Monday
        '
        Me.chkAutoTime6Monday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime6Monday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime6Monday.Location = New System.Drawing.Point(10, 90)
        Me.chkAutoTime6Monday.Name = "chkAutoTime6Monday"
        Me.chkAutoTime6Monday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime6Monday.TabIndex = 5
        Me.chkAutoTime6Monday.Text = "P377E2E: Monday"
        Me.chkAutoTime6Monday.UseVisualStyleBackColor = False
        '
        'chkAutoTime6Sunday
        '
        Me.chkAutoTime6Sunday.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoTime6Sunday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoTime6Sunday.Location = New System.Drawing.Point(10, 70)
        Me.chkAutoTime6Sunday.Name = "chkAutoTime6Sunday"
        Me.chkAutoTime6Sunday.Size = New System.Drawing.Size(143, 17)
        Me.chkAutoTime6Sunday.TabIndex = 4
        Me.chkAutoTime6Sunday.Text = "P377E1E: Sunday"
        Me.chkAutoTime6Sunday.UseVisualStyleBackColor = False
        '
        'lblAutoTimeWarningMinutes
        '
        Me.lblAutoTimeWarningMinutes.BackColor = System.Drawing.SystemColors.Control
        Me.lblAutoTimeWarningMinutes.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAutoTimeWarningMinutes.Location = New System.Drawing.Point(23, 1783)
        Me.lblAutoTimeWarningMinutes.Name = "lblAutoTimeWarningMinutes"
        Me.lblAutoTimeWarningMinutes.Size = New System.Drawing.Size(194, 20)
        Me.lblAutoTimeWarningMinutes.TabIndex = 8
        Me.lblAutoTimeWarningMinutes.Text = "P390E: AutoTime Warning Minutes"
        Me.lblAutoTimeWarningMinutes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAutoTimeWarningMinutes
        '
        Me.txtAutoTimeWarningMinutes.Location = New System.Drawing.Point(227, 1784)
        Me.txtAutoTimeWarningMinutes.MaxLength = 2
        Me.txtAutoTimeWarningMinutes.Name = "txtAutoTimeWarningMinutes"
        Me.txtAutoTimeWarningMinutes.Size = New System.Drawing.Size(31, 20)
        Me.txtAutoTimeWarningMinutes.TabIndex = 9
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(686, 23)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(96, 300)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 10
        Me.PictureBox1.TabStop = False
        '
        'pageD8_D16AutoTime
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoScrollMargin = New System.Drawing.Size(0, 20)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblAutoTimeWarningMinutes)
        Me.Controls.Add(Me.txtAutoTimeWarningMinutes)
        Me.Controls.Add(Me.grpAutoTime7)
        Me.Controls.Add(Me.grpAutoTime3)
        Me.Controls.Add(Me.grpAutoTime5)
        Me.Controls.Add(Me.grpAutoTime1)
        Me.Controls.Add(Me.grpAutoTime8)
        Me.Controls.Add(Me.grpAutoTime6)
        Me.Controls.Add(Me.grpAutoTime4)
        Me.Controls.Add(Me.grpAutoTime2)
        Me.Name = "pageD8_D16AutoTime"
        Me.Size = New System.Drawing.Size(737, 1781)
        Me.grpAutoTime2.ResumeLayout(False)
        Me.grpAutoTime2.PerformLayout()
        Me.grpAutoTime1.ResumeLayout(False)
        Me.grpAutoTime1.PerformLayout()
        Me.grpAutoTime3.ResumeLayout(False)
        Me.grpAutoTime3.PerformLayout()
        Me.grpAutoTime4.ResumeLayout(False)
        Me.grpAutoTime4.PerformLayout()
        Me.grpAutoTime7.ResumeLayout(False)
        Me.grpAutoTime7.PerformLayout()
        Me.grpAutoTime5.ResumeLayout(False)
        Me.grpAutoTime5.PerformLayout()
        Me.grpAutoTime8.ResumeLayout(False)
        Me.grpAutoTime8.PerformLayout()
        Me.grpAutoTime6.ResumeLayout(False)
        Me.grpAutoTime6.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
