Partial Class pageD24Zones
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents pnlDetails As System.Windows.Forms.Panel
    Friend WithEvents HScrollBar1 As System.Windows.Forms.HScrollBar
    Friend WithEvents VScrollBar1 As System.Windows.Forms.VScrollBar
    Public WithEvents lblZoneD As System.Windows.Forms.Label
    Public WithEvents lblZoneMonitorOutput As System.Windows.Forms.Label
    Public WithEvents lblZoneDisarmOutput As System.Windows.Forms.Label
    Public WithEvents lblZoneArmOutput As System.Windows.Forms.Label
    Public WithEvents lblZoneC As System.Windows.Forms.Label
    Public WithEvents lblZoneOperateMonitor_2 As System.Windows.Forms.Label
    Public WithEvents lblZoneOperateArea3 As System.Windows.Forms.Label
    Public WithEvents lblZoneOperateArea2 As System.Windows.Forms.Label
    Public WithEvents lblZoneOperateArea1 As System.Windows.Forms.Label
    Public WithEvents lblZoneOperateMonitor1 As System.Windows.Forms.Label
    Public WithEvents lblZoneB As System.Windows.Forms.Label
    Public WithEvents lblZoneExclude As System.Windows.Forms.Label
    Public WithEvents lblZoneNoExitDelay As System.Windows.Forms.Label
    Public WithEvents lblVibrationSensor As System.Windows.Forms.Label
    Public WithEvents lblZoneLockout As System.Windows.Forms.Label
    Public WithEvents lblZoneA As System.Windows.Forms.Label
    Public WithEvents lblZoneEntryDelayType As System.Windows.Forms.Label
    Public WithEvents lblZoneTwoTrigger As System.Windows.Forms.Label
    Public WithEvents lblZoneSensitivityLevel As System.Windows.Forms.Label
    Friend WithEvents lblOperation As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents picDevices As System.Windows.Forms.PictureBox
    Friend WithEvents pnlHeader As System.Windows.Forms.Panel
    Friend WithEvents lblDivider As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pageD24Zones))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlDetails = New System.Windows.Forms.Panel()
        Me.HScrollBar1 = New System.Windows.Forms.HScrollBar()
        Me.VScrollBar1 = New System.Windows.Forms.VScrollBar()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblZoneD = New System.Windows.Forms.Label()
        Me.lblZoneMonitorOutput = New System.Windows.Forms.Label()
        Me.lblZoneDisarmOutput = New System.Windows.Forms.Label()
        Me.lblZoneArmOutput = New System.Windows.Forms.Label()
        Me.lblZoneC = New System.Windows.Forms.Label()
        Me.lblZoneOperateMonitor_2 = New System.Windows.Forms.Label()
        Me.lblZoneOperateArea3 = New System.Windows.Forms.Label()
        Me.lblZoneOperateArea2 = New System.Windows.Forms.Label()
        Me.lblZoneOperateArea1 = New System.Windows.Forms.Label()
        Me.lblZoneOperateMonitor1 = New System.Windows.Forms.Label()
        Me.lblZoneB = New System.Windows.Forms.Label()
        Me.lblZoneExclude = New System.Windows.Forms.Label()
        Me.lblZoneNoExitDelay = New System.Windows.Forms.Label()
        Me.lblVibrationSensor = New System.Windows.Forms.Label()
        Me.lblZoneLockout = New System.Windows.Forms.Label()
        Me.lblZoneA = New System.Windows.Forms.Label()
        Me.lblZoneEntryDelayType = New System.Windows.Forms.Label()
        Me.lblZoneTwoTrigger = New System.Windows.Forms.Label()
        Me.lblZoneSensitivityLevel = New System.Windows.Forms.Label()
        Me.lblOperation = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.picDevices = New System.Windows.Forms.PictureBox()
        Me.pnlHeader = New System.Windows.Forms.Panel()
        Me.lblDivider = New System.Windows.Forms.Label()
        CType(Me.picDevices, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlHeader.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlDetails
        '
        Me.pnlDetails.Location = New System.Drawing.Point(0, 168)
        Me.pnlDetails.Name = "pnlDetails"
        Me.pnlDetails.Size = New System.Drawing.Size(760, 280)
        Me.pnlDetails.TabIndex = 493
        '
        'HScrollBar1
        '
        Me.HScrollBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.HScrollBar1.Location = New System.Drawing.Point(0, 444)
        Me.HScrollBar1.Name = "HScrollBar1"
        Me.HScrollBar1.Size = New System.Drawing.Size(776, 16)
        Me.HScrollBar1.TabIndex = 494
        '
        'VScrollBar1
        '
        Me.VScrollBar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.VScrollBar1.Location = New System.Drawing.Point(760, 168)
        Me.VScrollBar1.Name = "VScrollBar1"
        Me.VScrollBar1.Size = New System.Drawing.Size(16, 276)
        Me.VScrollBar1.TabIndex = 495
        '
        'Panel1
        '
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(776, 168)
        Me.Panel1.TabIndex = 496
        '
        'lblZoneD
        '
        Me.lblZoneD.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZoneD.Location = New System.Drawing.Point(710, 146)
        Me.lblZoneD.Name = "lblZoneD"
        Me.lblZoneD.Size = New System.Drawing.Size(32, 16)
        Me.lblZoneD.TabIndex = 16
        Me.lblZoneD.Text = "Zone"
        Me.lblZoneD.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblZoneMonitorOutput
        '
        Me.lblZoneMonitorOutput.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneMonitorOutput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZoneMonitorOutput.Location = New System.Drawing.Point(680, 110)
        Me.lblZoneMonitorOutput.Name = "lblZoneMonitorOutput"
        Me.lblZoneMonitorOutput.Size = New System.Drawing.Size(62, 32)
        Me.lblZoneMonitorOutput.TabIndex = 13
        Me.lblZoneMonitorOutput.Text = "P37xxE: Monitor"
        Me.lblZoneMonitorOutput.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblZoneDisarmOutput
        '
        Me.lblZoneDisarmOutput.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneDisarmOutput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZoneDisarmOutput.Location = New System.Drawing.Point(650, 90)
        Me.lblZoneDisarmOutput.Name = "lblZoneDisarmOutput"
        Me.lblZoneDisarmOutput.Size = New System.Drawing.Size(92, 16)
        Me.lblZoneDisarmOutput.TabIndex = 12
        Me.lblZoneDisarmOutput.Text = "P36xxE: Disarm"
        Me.lblZoneDisarmOutput.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblZoneArmOutput
        '
        Me.lblZoneArmOutput.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneArmOutput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZoneArmOutput.Location = New System.Drawing.Point(620, 70)
        Me.lblZoneArmOutput.Name = "lblZoneArmOutput"
        Me.lblZoneArmOutput.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblZoneArmOutput.Size = New System.Drawing.Size(122, 16)
        Me.lblZoneArmOutput.TabIndex = 11
        Me.lblZoneArmOutput.Text = "P35xxE: Arm / 24 Hour"
        Me.lblZoneArmOutput.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblZoneC
        '
        Me.lblZoneC.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZoneC.Location = New System.Drawing.Point(560, 146)
        Me.lblZoneC.Name = "lblZoneC"
        Me.lblZoneC.Size = New System.Drawing.Size(32, 16)
        Me.lblZoneC.TabIndex = 15
        Me.lblZoneC.Text = "Zone"
        Me.lblZoneC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblZoneOperateMonitor_2
        '
        Me.lblZoneOperateMonitor_2.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneOperateMonitor_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZoneOperateMonitor_2.Location = New System.Drawing.Point(530, 110)
        Me.lblZoneOperateMonitor_2.Name = "lblZoneOperateMonitor_2"
        Me.lblZoneOperateMonitor_2.Size = New System.Drawing.Size(80, 32)
        Me.lblZoneOperateMonitor_2.TabIndex = 9
        Me.lblZoneOperateMonitor_2.Text = "P322E: Monitor 2"
        Me.lblZoneOperateMonitor_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblZoneOperateArea3
        '
        Me.lblZoneOperateArea3.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneOperateArea3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZoneOperateArea3.Location = New System.Drawing.Point(490, 70)
        Me.lblZoneOperateArea3.Name = "lblZoneOperateArea3"
        Me.lblZoneOperateArea3.Size = New System.Drawing.Size(120, 16)
        Me.lblZoneOperateArea3.TabIndex = 8
        Me.lblZoneOperateArea3.Text = "P313E: Area 3"
        Me.lblZoneOperateArea3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblZoneOperateArea2
        '
        Me.lblZoneOperateArea2.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneOperateArea2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZoneOperateArea2.Location = New System.Drawing.Point(470, 50)
        Me.lblZoneOperateArea2.Name = "lblZoneOperateArea2"
        Me.lblZoneOperateArea2.Size = New System.Drawing.Size(140, 16)
        Me.lblZoneOperateArea2.TabIndex = 7
        Me.lblZoneOperateArea2.Text = "P312E: Area2"
        Me.lblZoneOperateArea2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblZoneOperateArea1
        '
        Me.lblZoneOperateArea1.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneOperateArea1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZoneOperateArea1.Location = New System.Drawing.Point(450, 30)
        Me.lblZoneOperateArea1.Name = "lblZoneOperateArea1"
        Me.lblZoneOperateArea1.Size = New System.Drawing.Size(160, 16)
        Me.lblZoneOperateArea1.TabIndex = 6
        Me.lblZoneOperateArea1.Text = "P311E: Area1"
        Me.lblZoneOperateArea1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblZoneOperateMonitor1
        '
        Me.lblZoneOperateMonitor1.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneOperateMonitor1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZoneOperateMonitor1.Location = New System.Drawing.Point(510, 90)
        Me.lblZoneOperateMonitor1.Name = "lblZoneOperateMonitor1"
        Me.lblZoneOperateMonitor1.Size = New System.Drawing.Size(100, 16)
        Me.lblZoneOperateMonitor1.TabIndex = 10
        Me.lblZoneOperateMonitor1.Text = "P321E: Monitor 1"
        Me.lblZoneOperateMonitor1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblZoneB
        '
        Me.lblZoneB.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZoneB.Location = New System.Drawing.Point(400, 146)
        Me.lblZoneB.Name = "lblZoneB"
        Me.lblZoneB.Size = New System.Drawing.Size(32, 16)
        Me.lblZoneB.TabIndex = 52
        Me.lblZoneB.Text = "Zone"
        Me.lblZoneB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblZoneExclude
        '
        Me.lblZoneExclude.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneExclude.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZoneExclude.Location = New System.Drawing.Point(350, 90)
        Me.lblZoneExclude.Name = "lblZoneExclude"
        Me.lblZoneExclude.Size = New System.Drawing.Size(90, 16)
        Me.lblZoneExclude.TabIndex = 61
        Me.lblZoneExclude.Text = "P301E: Exclude"
        Me.lblZoneExclude.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblZoneNoExitDelay
        '
        Me.lblZoneNoExitDelay.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneNoExitDelay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZoneNoExitDelay.Location = New System.Drawing.Point(364, 110)
        Me.lblZoneNoExitDelay.Name = "lblZoneNoExitDelay"
        Me.lblZoneNoExitDelay.Size = New System.Drawing.Size(76, 30)
        Me.lblZoneNoExitDelay.TabIndex = 60
        Me.lblZoneNoExitDelay.Text = "P441E: No Exit Delay"
        Me.lblZoneNoExitDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblVibrationSensor
        '
        Me.lblVibrationSensor.BackColor = System.Drawing.SystemColors.Control
        Me.lblVibrationSensor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblVibrationSensor.Location = New System.Drawing.Point(290, 30)
        Me.lblVibrationSensor.Name = "lblVibrationSensor"
        Me.lblVibrationSensor.Size = New System.Drawing.Size(150, 16)
        Me.lblVibrationSensor.TabIndex = 59
        Me.lblVibrationSensor.Text = "P26xE: Vibration Sensor"
        Me.lblVibrationSensor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblZoneLockout
        '
        Me.lblZoneLockout.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneLockout.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZoneLockout.Location = New System.Drawing.Point(330, 70)
        Me.lblZoneLockout.Name = "lblZoneLockout"
        Me.lblZoneLockout.Size = New System.Drawing.Size(110, 16)
        Me.lblZoneLockout.TabIndex = 57
        Me.lblZoneLockout.Text = "P291E: Lockout"
        Me.lblZoneLockout.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblZoneA
        '
        Me.lblZoneA.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZoneA.Location = New System.Drawing.Point(10, 146)
        Me.lblZoneA.Name = "lblZoneA"
        Me.lblZoneA.Size = New System.Drawing.Size(32, 16)
        Me.lblZoneA.TabIndex = 58
        Me.lblZoneA.Text = "Zone"
        Me.lblZoneA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblZoneEntryDelayType
        '
        Me.lblZoneEntryDelayType.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneEntryDelayType.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZoneEntryDelayType.Location = New System.Drawing.Point(50, 130)
        Me.lblZoneEntryDelayType.Name = "lblZoneEntryDelayType"
        Me.lblZoneEntryDelayType.Size = New System.Drawing.Size(110, 32)
        Me.lblZoneEntryDelayType.TabIndex = 56
        Me.lblZoneEntryDelayType.Text = "P19-23E: Entry Delay"
        Me.lblZoneEntryDelayType.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblZoneTwoTrigger
        '
        Me.lblZoneTwoTrigger.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneTwoTrigger.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZoneTwoTrigger.Location = New System.Drawing.Point(310, 50)
        Me.lblZoneTwoTrigger.Name = "lblZoneTwoTrigger"
        Me.lblZoneTwoTrigger.Size = New System.Drawing.Size(130, 16)
        Me.lblZoneTwoTrigger.TabIndex = 55
        Me.lblZoneTwoTrigger.Text = "P27xE: Two Trigger"
        Me.lblZoneTwoTrigger.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblZoneSensitivityLevel
        '
        Me.lblZoneSensitivityLevel.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneSensitivityLevel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZoneSensitivityLevel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblZoneSensitivityLevel.Location = New System.Drawing.Point(170, 146)
        Me.lblZoneSensitivityLevel.Name = "lblZoneSensitivityLevel"
        Me.lblZoneSensitivityLevel.Size = New System.Drawing.Size(110, 16)
        Me.lblZoneSensitivityLevel.TabIndex = 54
        Me.lblZoneSensitivityLevel.Text = "P25-26E: Sensitivity"
        Me.lblZoneSensitivityLevel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblOperation
        '
        Me.lblOperation.BackColor = System.Drawing.SystemColors.Control
        Me.lblOperation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOperation.Location = New System.Drawing.Point(460, 10)
        Me.lblOperation.Name = "lblOperation"
        Me.lblOperation.Size = New System.Drawing.Size(60, 16)
        Me.lblOperation.TabIndex = 62
        Me.lblOperation.Text = "Operation"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(630, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 16)
        Me.Label1.TabIndex = 63
        Me.Label1.Text = "Output Groups"
        '
        'picDevices
        '
        Me.picDevices.Image = CType(resources.GetObject("picDevices.Image"), System.Drawing.Image)
        Me.picDevices.Location = New System.Drawing.Point(50, 30)
        Me.picDevices.Name = "picDevices"
        Me.picDevices.Size = New System.Drawing.Size(100, 80)
        Me.picDevices.TabIndex = 64
        Me.picDevices.TabStop = False
        '
        'pnlHeader
        '
        Me.pnlHeader.BackColor = System.Drawing.SystemColors.ControlLight
        Me.pnlHeader.Controls.Add(Me.lblDivider)
        Me.pnlHeader.Controls.Add(Me.picDevices)
        Me.pnlHeader.Controls.Add(Me.Label1)
        Me.pnlHeader.Controls.Add(Me.lblOperation)
        Me.pnlHeader.Controls.Add(Me.lblZoneSensitivityLevel)
        Me.pnlHeader.Controls.Add(Me.lblZoneTwoTrigger)
        Me.pnlHeader.Controls.Add(Me.lblZoneEntryDelayType)
        Me.pnlHeader.Controls.Add(Me.lblZoneA)
        Me.pnlHeader.Controls.Add(Me.lblZoneLockout)
        Me.pnlHeader.Controls.Add(Me.lblVibrationSensor)
        Me.pnlHeader.Controls.Add(Me.lblZoneNoExitDelay)
        Me.pnlHeader.Controls.Add(Me.lblZoneExclude)
        Me.pnlHeader.Controls.Add(Me.lblZoneB)
        Me.pnlHeader.Controls.Add(Me.lblZoneOperateMonitor1)
        Me.pnlHeader.Controls.Add(Me.lblZoneOperateArea1)
        Me.pnlHeader.Controls.Add(Me.lblZoneOperateArea2)
        Me.pnlHeader.Controls.Add(Me.lblZoneOperateArea3)
        Me.pnlHeader.Controls.Add(Me.lblZoneOperateMonitor_2)
        Me.pnlHeader.Controls.Add(Me.lblZoneC)
        Me.pnlHeader.Controls.Add(Me.lblZoneArmOutput)
        Me.pnlHeader.Controls.Add(Me.lblZoneDisarmOutput)
        Me.pnlHeader.Controls.Add(Me.lblZoneMonitorOutput)
        Me.pnlHeader.Controls.Add(Me.lblZoneD)
        Me.pnlHeader.Location = New System.Drawing.Point(0, 0)
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.Size = New System.Drawing.Size(776, 168)
        Me.pnlHeader.TabIndex = 492
        '
        'lblDivider
        '
        Me.lblDivider.BackColor = System.Drawing.Color.Black
        Me.lblDivider.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblDivider.Location = New System.Drawing.Point(0, 167)
        Me.lblDivider.Name = "lblDivider"
        Me.lblDivider.Size = New System.Drawing.Size(776, 1)
        Me.lblDivider.TabIndex = 66
        Me.lblDivider.Text = "Divider"
        '
        'pageD24Zones
        '
        Me.Controls.Add(Me.VScrollBar1)
        Me.Controls.Add(Me.HScrollBar1)
        Me.Controls.Add(Me.pnlHeader)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnlDetails)
        Me.Name = "pageD24Zones"
        Me.Size = New System.Drawing.Size(776, 460)
        CType(Me.picDevices, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlHeader.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents cboComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents chkCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents txtTextBox As System.Windows.Forms.TextBox
End Class
