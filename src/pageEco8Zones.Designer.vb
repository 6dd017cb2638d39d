Partial Class pageEco8Zones
  Inherits System.Windows.Forms.UserControl

  'UserControl overrides dispose to clean up the component list.
  Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing Then
      If Not (components Is Nothing) Then
        components.Dispose()
      End If
    End If
    MyBase.Dispose(disposing)
  End Sub

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  Friend WithEvents pnlHeaderSpacer As System.Windows.Forms.Panel
  Friend WithEvents pnlHeader As System.Windows.Forms.Panel
  Friend WithEvents lblReport As System.Windows.Forms.Label
  Friend WithEvents lblOutput As System.Windows.Forms.Label
  Friend WithEvents lblOperation As System.Windows.Forms.Label
  Friend WithEvents lblZoneE As System.Windows.Forms.Label
  Friend WithEvents lblZoneReportAlarm As System.Windows.Forms.Label
  Friend WithEvents lblZoneReportRestore As System.Windows.Forms.Label
  Friend WithEvents lblZoneReportMultiple As System.Windows.Forms.Label
  Friend WithEvents lblZoneOutputAuxilary2 As System.Windows.Forms.Label
  Friend WithEvents lblZoneD As System.Windows.Forms.Label
  Friend WithEvents lblZoneOutputSiren As System.Windows.Forms.Label
  Friend WithEvents lblZoneOutputSonalert As System.Windows.Forms.Label
  Friend WithEvents lblZoneOperateDay As System.Windows.Forms.Label
  Friend WithEvents lblZoneOutputStrobe As System.Windows.Forms.Label
  Friend WithEvents lblZoneOutputReset As System.Windows.Forms.Label
  Friend WithEvents lblZoneOperate24Hours As System.Windows.Forms.Label
  Friend WithEvents lblZoneOperateArea1 As System.Windows.Forms.Label
  Friend WithEvents lblZoneC As System.Windows.Forms.Label
  Friend WithEvents lblZoneTwoTrigger As System.Windows.Forms.Label
  Friend WithEvents lblZoneB As System.Windows.Forms.Label
  Friend WithEvents lblZoneOperateMonitor As System.Windows.Forms.Label
  Friend WithEvents lblZoneOperateArea2 As System.Windows.Forms.Label
  Friend WithEvents lblZoneEntryDelayType As System.Windows.Forms.Label
  Friend WithEvents lblZoneVibrationSensitivityValue As System.Windows.Forms.Label
  Friend WithEvents lblZoneType As System.Windows.Forms.Label
  Friend WithEvents lblZone As System.Windows.Forms.Label
  Friend WithEvents VScrollBar1 As System.Windows.Forms.VScrollBar
  Friend WithEvents pnlDetails As System.Windows.Forms.Panel
  Friend WithEvents lblZoneLockOut As System.Windows.Forms.Label
  Friend WithEvents lblZoneTypeNote As System.Windows.Forms.Label
  Friend WithEvents HScrollBar1 As System.Windows.Forms.HScrollBar
  Friend WithEvents picVibrationSensor As System.Windows.Forms.PictureBox
  Friend WithEvents lblDivider As System.Windows.Forms.Label
  Friend WithEvents picDetectors As System.Windows.Forms.PictureBox
  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pageEco8Zones))
    Me.pnlHeaderSpacer = New System.Windows.Forms.Panel()
    Me.pnlHeader = New System.Windows.Forms.Panel()
    Me.picVibrationSensor = New System.Windows.Forms.PictureBox()
    Me.picDetectors = New System.Windows.Forms.PictureBox()
    Me.lblZoneTypeNote = New System.Windows.Forms.Label()
    Me.lblZoneLockOut = New System.Windows.Forms.Label()
    Me.lblReport = New System.Windows.Forms.Label()
    Me.lblOutput = New System.Windows.Forms.Label()
    Me.lblOperation = New System.Windows.Forms.Label()
    Me.lblZoneE = New System.Windows.Forms.Label()
    Me.lblZoneReportAlarm = New System.Windows.Forms.Label()
    Me.lblZoneReportRestore = New System.Windows.Forms.Label()
    Me.lblZoneReportMultiple = New System.Windows.Forms.Label()
    Me.lblZoneOutputAuxilary2 = New System.Windows.Forms.Label()
    Me.lblZoneD = New System.Windows.Forms.Label()
    Me.lblZoneOutputSiren = New System.Windows.Forms.Label()
    Me.lblZoneOutputSonalert = New System.Windows.Forms.Label()
    Me.lblZoneOperateDay = New System.Windows.Forms.Label()
    Me.lblZoneOutputStrobe = New System.Windows.Forms.Label()
    Me.lblZoneOutputReset = New System.Windows.Forms.Label()
    Me.lblZoneOperate24Hours = New System.Windows.Forms.Label()
    Me.lblZoneOperateArea1 = New System.Windows.Forms.Label()
    Me.lblZoneC = New System.Windows.Forms.Label()
    Me.lblZoneTwoTrigger = New System.Windows.Forms.Label()
    Me.lblZoneB = New System.Windows.Forms.Label()
    Me.lblZoneOperateMonitor = New System.Windows.Forms.Label()
    Me.lblZoneOperateArea2 = New System.Windows.Forms.Label()
    Me.lblZoneEntryDelayType = New System.Windows.Forms.Label()
    Me.lblZoneVibrationSensitivityValue = New System.Windows.Forms.Label()
    Me.lblZoneType = New System.Windows.Forms.Label()
    Me.lblZone = New System.Windows.Forms.Label()
    Me.VScrollBar1 = New System.Windows.Forms.VScrollBar()
    Me.HScrollBar1 = New System.Windows.Forms.HScrollBar()
    Me.pnlDetails = New System.Windows.Forms.Panel()
    Me.lblDivider = New System.Windows.Forms.Label()
    Me.pnlHeaderSpacer.SuspendLayout()
    Me.pnlHeader.SuspendLayout()
    CType(Me.picVibrationSensor, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.picDetectors, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'pnlHeaderSpacer
    '
    Me.pnlHeaderSpacer.BackColor = System.Drawing.SystemColors.Control
    Me.pnlHeaderSpacer.Controls.Add(Me.pnlHeader)
    Me.pnlHeaderSpacer.Dock = System.Windows.Forms.DockStyle.Top
    Me.pnlHeaderSpacer.Location = New System.Drawing.Point(0, 0)
    Me.pnlHeaderSpacer.Name = "pnlHeaderSpacer"
    Me.pnlHeaderSpacer.Size = New System.Drawing.Size(1152, 170)
    Me.pnlHeaderSpacer.TabIndex = 41
    '
    'pnlHeader
    '
    Me.pnlHeader.BackColor = System.Drawing.SystemColors.ControlLight
    Me.pnlHeader.Controls.Add(Me.lblDivider)
    Me.pnlHeader.Controls.Add(Me.picVibrationSensor)
    Me.pnlHeader.Controls.Add(Me.picDetectors)
    Me.pnlHeader.Controls.Add(Me.lblZoneTypeNote)
    Me.pnlHeader.Controls.Add(Me.lblZoneLockOut)
    Me.pnlHeader.Controls.Add(Me.lblReport)
    Me.pnlHeader.Controls.Add(Me.lblOutput)
    Me.pnlHeader.Controls.Add(Me.lblOperation)
    Me.pnlHeader.Controls.Add(Me.lblZoneE)
    Me.pnlHeader.Controls.Add(Me.lblZoneReportAlarm)
    Me.pnlHeader.Controls.Add(Me.lblZoneReportRestore)
    Me.pnlHeader.Controls.Add(Me.lblZoneReportMultiple)
    Me.pnlHeader.Controls.Add(Me.lblZoneOutputAuxilary2)
    Me.pnlHeader.Controls.Add(Me.lblZoneD)
    Me.pnlHeader.Controls.Add(Me.lblZoneOutputSiren)
    Me.pnlHeader.Controls.Add(Me.lblZoneOutputSonalert)
    Me.pnlHeader.Controls.Add(Me.lblZoneOperateDay)
    Me.pnlHeader.Controls.Add(Me.lblZoneOutputStrobe)
    Me.pnlHeader.Controls.Add(Me.lblZoneOutputReset)
    Me.pnlHeader.Controls.Add(Me.lblZoneOperate24Hours)
    Me.pnlHeader.Controls.Add(Me.lblZoneOperateArea1)
    Me.pnlHeader.Controls.Add(Me.lblZoneC)
    Me.pnlHeader.Controls.Add(Me.lblZoneTwoTrigger)
    Me.pnlHeader.Controls.Add(Me.lblZoneB)
    Me.pnlHeader.Controls.Add(Me.lblZoneOperateMonitor)
    Me.pnlHeader.Controls.Add(Me.lblZoneOperateArea2)
    Me.pnlHeader.Controls.Add(Me.lblZoneEntryDelayType)
    Me.pnlHeader.Controls.Add(Me.lblZoneVibrationSensitivityValue)
    Me.pnlHeader.Controls.Add(Me.lblZoneType)
    Me.pnlHeader.Controls.Add(Me.lblZone)
    Me.pnlHeader.Location = New System.Drawing.Point(0, 0)
    Me.pnlHeader.Name = "pnlHeader"
    Me.pnlHeader.Size = New System.Drawing.Size(1152, 170)
    Me.pnlHeader.TabIndex = 0
    '
    'picVibrationSensor
    '
    Me.picVibrationSensor.Image = CType(resources.GetObject("picVibrationSensor.Image"), System.Drawing.Image)
    Me.picVibrationSensor.Location = New System.Drawing.Point(210, 70)
    Me.picVibrationSensor.Name = "picVibrationSensor"
    Me.picVibrationSensor.Size = New System.Drawing.Size(120, 64)
    Me.picVibrationSensor.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
    Me.picVibrationSensor.TabIndex = 72
    Me.picVibrationSensor.TabStop = False
    '
    'picDetectors
    '
    Me.picDetectors.Image = CType(resources.GetObject("picDetectors.Image"), System.Drawing.Image)
    Me.picDetectors.Location = New System.Drawing.Point(80, 74)
    Me.picDetectors.Name = "picDetectors"
    Me.picDetectors.Size = New System.Drawing.Size(97, 70)
    Me.picDetectors.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
    Me.picDetectors.TabIndex = 71
    Me.picDetectors.TabStop = False
    '
    'lblZoneTypeNote
    '
    Me.lblZoneTypeNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblZoneTypeNote.Location = New System.Drawing.Point(70, 10)
    Me.lblZoneTypeNote.Name = "lblZoneTypeNote"
    Me.lblZoneTypeNote.Size = New System.Drawing.Size(120, 60)
    Me.lblZoneTypeNote.TabIndex = 1
    Me.lblZoneTypeNote.Text = "Zone Type can only be changed if a Radio Device has been programmed."
    '
    'lblZoneLockOut
    '
    Me.lblZoneLockOut.BackColor = System.Drawing.SystemColors.Control
    Me.lblZoneLockOut.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblZoneLockOut.Location = New System.Drawing.Point(510, 130)
    Me.lblZoneLockOut.Name = "lblZoneLockOut"
    Me.lblZoneLockOut.Size = New System.Drawing.Size(80, 16)
    Me.lblZoneLockOut.TabIndex = 6
    Me.lblZoneLockOut.Text = "P44E: Lockout"
    '
    'lblReport
    '
    Me.lblReport.BackColor = System.Drawing.SystemColors.Control
    Me.lblReport.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblReport.Location = New System.Drawing.Point(940, 30)
    Me.lblReport.Name = "lblReport"
    Me.lblReport.Size = New System.Drawing.Size(60, 16)
    Me.lblReport.TabIndex = 23
    Me.lblReport.Text = "Report"
    '
    'lblOutput
    '
    Me.lblOutput.BackColor = System.Drawing.SystemColors.Control
    Me.lblOutput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblOutput.Location = New System.Drawing.Point(770, 30)
    Me.lblOutput.Name = "lblOutput"
    Me.lblOutput.Size = New System.Drawing.Size(60, 16)
    Me.lblOutput.TabIndex = 15
    Me.lblOutput.Text = "Output"
    '
    'lblOperation
    '
    Me.lblOperation.BackColor = System.Drawing.SystemColors.Control
    Me.lblOperation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblOperation.Location = New System.Drawing.Point(600, 30)
    Me.lblOperation.Name = "lblOperation"
    Me.lblOperation.Size = New System.Drawing.Size(60, 16)
    Me.lblOperation.TabIndex = 8
    Me.lblOperation.Text = "Operation"
    '
    'lblZoneE
    '
    Me.lblZoneE.BackColor = System.Drawing.SystemColors.Control
    Me.lblZoneE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblZoneE.Location = New System.Drawing.Point(1010, 150)
    Me.lblZoneE.Name = "lblZoneE"
    Me.lblZoneE.Size = New System.Drawing.Size(50, 16)
    Me.lblZoneE.TabIndex = 29
    Me.lblZoneE.Text = "Zone"
    Me.lblZoneE.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    'lblZoneReportAlarm
    '
    Me.lblZoneReportAlarm.BackColor = System.Drawing.SystemColors.Control
    Me.lblZoneReportAlarm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblZoneReportAlarm.Location = New System.Drawing.Point(940, 90)
    Me.lblZoneReportAlarm.Name = "lblZoneReportAlarm"
    Me.lblZoneReportAlarm.Size = New System.Drawing.Size(120, 16)
    Me.lblZoneReportAlarm.TabIndex = 25
    Me.lblZoneReportAlarm.Text = "P74E: Alarm"
    '
    'lblZoneReportRestore
    '
    Me.lblZoneReportRestore.BackColor = System.Drawing.SystemColors.Control
    Me.lblZoneReportRestore.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblZoneReportRestore.Location = New System.Drawing.Point(960, 110)
    Me.lblZoneReportRestore.Name = "lblZoneReportRestore"
    Me.lblZoneReportRestore.Size = New System.Drawing.Size(100, 16)
    Me.lblZoneReportRestore.TabIndex = 26
    Me.lblZoneReportRestore.Text = "P76E: Restore"
    '
    'lblZoneReportMultiple
    '
    Me.lblZoneReportMultiple.BackColor = System.Drawing.SystemColors.Control
    Me.lblZoneReportMultiple.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblZoneReportMultiple.Location = New System.Drawing.Point(980, 130)
    Me.lblZoneReportMultiple.Name = "lblZoneReportMultiple"
    Me.lblZoneReportMultiple.Size = New System.Drawing.Size(80, 16)
    Me.lblZoneReportMultiple.TabIndex = 27
    Me.lblZoneReportMultiple.Text = "P78E: Multiple"
    '
    'lblZoneOutputAuxilary2
    '
    Me.lblZoneOutputAuxilary2.BackColor = System.Drawing.SystemColors.Control
    Me.lblZoneOutputAuxilary2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblZoneOutputAuxilary2.Location = New System.Drawing.Point(850, 130)
    Me.lblZoneOutputAuxilary2.Name = "lblZoneOutputAuxilary2"
    Me.lblZoneOutputAuxilary2.Size = New System.Drawing.Size(80, 16)
    Me.lblZoneOutputAuxilary2.TabIndex = 21
    Me.lblZoneOutputAuxilary2.Text = "P59E: Aux2"
    '
    'lblZoneD
    '
    Me.lblZoneD.BackColor = System.Drawing.SystemColors.Control
    Me.lblZoneD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblZoneD.Location = New System.Drawing.Point(880, 150)
    Me.lblZoneD.Name = "lblZoneD"
    Me.lblZoneD.Size = New System.Drawing.Size(50, 16)
    Me.lblZoneD.TabIndex = 22
    Me.lblZoneD.Text = "Zone"
    Me.lblZoneD.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    'lblZoneOutputSiren
    '
    Me.lblZoneOutputSiren.BackColor = System.Drawing.SystemColors.Control
    Me.lblZoneOutputSiren.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblZoneOutputSiren.Location = New System.Drawing.Point(830, 110)
    Me.lblZoneOutputSiren.Name = "lblZoneOutputSiren"
    Me.lblZoneOutputSiren.Size = New System.Drawing.Size(100, 16)
    Me.lblZoneOutputSiren.TabIndex = 19
    Me.lblZoneOutputSiren.Text = "P57E: Siren"
    '
    'lblZoneOutputSonalert
    '
    Me.lblZoneOutputSonalert.BackColor = System.Drawing.SystemColors.Control
    Me.lblZoneOutputSonalert.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblZoneOutputSonalert.Location = New System.Drawing.Point(810, 90)
    Me.lblZoneOutputSonalert.Name = "lblZoneOutputSonalert"
    Me.lblZoneOutputSonalert.Size = New System.Drawing.Size(120, 16)
    Me.lblZoneOutputSonalert.TabIndex = 18
    Me.lblZoneOutputSonalert.Text = "P56E: Sonalert"
    '
    'lblZoneOperateDay
    '
    Me.lblZoneOperateDay.BackColor = System.Drawing.SystemColors.Control
    Me.lblZoneOperateDay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblZoneOperateDay.Location = New System.Drawing.Point(680, 130)
    Me.lblZoneOperateDay.Name = "lblZoneOperateDay"
    Me.lblZoneOperateDay.Size = New System.Drawing.Size(80, 16)
    Me.lblZoneOperateDay.TabIndex = 13
    Me.lblZoneOperateDay.Text = "P53E: Day"
    '
    'lblZoneOutputStrobe
    '
    Me.lblZoneOutputStrobe.BackColor = System.Drawing.SystemColors.Control
    Me.lblZoneOutputStrobe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblZoneOutputStrobe.Location = New System.Drawing.Point(790, 70)
    Me.lblZoneOutputStrobe.Name = "lblZoneOutputStrobe"
    Me.lblZoneOutputStrobe.Size = New System.Drawing.Size(140, 16)
    Me.lblZoneOutputStrobe.TabIndex = 17
    Me.lblZoneOutputStrobe.Text = "P55E: Strobe"
    '
    'lblZoneOutputReset
    '
    Me.lblZoneOutputReset.BackColor = System.Drawing.SystemColors.Control
    Me.lblZoneOutputReset.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblZoneOutputReset.Location = New System.Drawing.Point(770, 50)
    Me.lblZoneOutputReset.Name = "lblZoneOutputReset"
    Me.lblZoneOutputReset.Size = New System.Drawing.Size(160, 16)
    Me.lblZoneOutputReset.TabIndex = 16
    Me.lblZoneOutputReset.Text = "P54E: Reset"
    '
    'lblZoneOperate24Hours
    '
    Me.lblZoneOperate24Hours.BackColor = System.Drawing.SystemColors.Control
    Me.lblZoneOperate24Hours.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblZoneOperate24Hours.Location = New System.Drawing.Point(660, 110)
    Me.lblZoneOperate24Hours.Name = "lblZoneOperate24Hours"
    Me.lblZoneOperate24Hours.Size = New System.Drawing.Size(100, 16)
    Me.lblZoneOperate24Hours.TabIndex = 12
    Me.lblZoneOperate24Hours.Text = "P52E: 24 Hours"
    '
    'lblZoneOperateArea1
    '
    Me.lblZoneOperateArea1.BackColor = System.Drawing.SystemColors.Control
    Me.lblZoneOperateArea1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblZoneOperateArea1.Location = New System.Drawing.Point(600, 50)
    Me.lblZoneOperateArea1.Name = "lblZoneOperateArea1"
    Me.lblZoneOperateArea1.Size = New System.Drawing.Size(160, 16)
    Me.lblZoneOperateArea1.TabIndex = 9
    Me.lblZoneOperateArea1.Text = "P45E: Area 1"
    '
    'lblZoneC
    '
    Me.lblZoneC.BackColor = System.Drawing.SystemColors.Control
    Me.lblZoneC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblZoneC.Location = New System.Drawing.Point(710, 150)
    Me.lblZoneC.Name = "lblZoneC"
    Me.lblZoneC.Size = New System.Drawing.Size(50, 16)
    Me.lblZoneC.TabIndex = 14
    Me.lblZoneC.Text = "Zone"
    Me.lblZoneC.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    'lblZoneTwoTrigger
    '
    Me.lblZoneTwoTrigger.BackColor = System.Drawing.SystemColors.Control
    Me.lblZoneTwoTrigger.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblZoneTwoTrigger.Location = New System.Drawing.Point(490, 110)
    Me.lblZoneTwoTrigger.Name = "lblZoneTwoTrigger"
    Me.lblZoneTwoTrigger.Size = New System.Drawing.Size(100, 16)
    Me.lblZoneTwoTrigger.TabIndex = 5
    Me.lblZoneTwoTrigger.Text = "P39E: Two Trigger"
    '
    'lblZoneB
    '
    Me.lblZoneB.BackColor = System.Drawing.SystemColors.Control
    Me.lblZoneB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblZoneB.Location = New System.Drawing.Point(540, 150)
    Me.lblZoneB.Name = "lblZoneB"
    Me.lblZoneB.Size = New System.Drawing.Size(50, 16)
    Me.lblZoneB.TabIndex = 7
    Me.lblZoneB.Text = "Zone"
    Me.lblZoneB.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    'lblZoneOperateMonitor
    '
    Me.lblZoneOperateMonitor.BackColor = System.Drawing.SystemColors.Control
    Me.lblZoneOperateMonitor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblZoneOperateMonitor.Location = New System.Drawing.Point(640, 90)
    Me.lblZoneOperateMonitor.Name = "lblZoneOperateMonitor"
    Me.lblZoneOperateMonitor.Size = New System.Drawing.Size(120, 16)
    Me.lblZoneOperateMonitor.TabIndex = 11
    Me.lblZoneOperateMonitor.Text = "P51E: Home"
    '
    'lblZoneOperateArea2
    '
    Me.lblZoneOperateArea2.BackColor = System.Drawing.SystemColors.Control
    Me.lblZoneOperateArea2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblZoneOperateArea2.Location = New System.Drawing.Point(620, 70)
    Me.lblZoneOperateArea2.Name = "lblZoneOperateArea2"
    Me.lblZoneOperateArea2.Size = New System.Drawing.Size(140, 16)
    Me.lblZoneOperateArea2.TabIndex = 10
    Me.lblZoneOperateArea2.Text = "P46E: Area 2"
    '
    'lblZoneEntryDelayType
    '
    Me.lblZoneEntryDelayType.BackColor = System.Drawing.SystemColors.Control
    Me.lblZoneEntryDelayType.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblZoneEntryDelayType.Location = New System.Drawing.Point(360, 150)
    Me.lblZoneEntryDelayType.Name = "lblZoneEntryDelayType"
    Me.lblZoneEntryDelayType.Size = New System.Drawing.Size(120, 16)
    Me.lblZoneEntryDelayType.TabIndex = 4
    Me.lblZoneEntryDelayType.Text = "P40-42E: Entry Delay"
    '
    'lblZoneVibrationSensitivityValue
    '
    Me.lblZoneVibrationSensitivityValue.BackColor = System.Drawing.SystemColors.Control
    Me.lblZoneVibrationSensitivityValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblZoneVibrationSensitivityValue.Location = New System.Drawing.Point(200, 136)
    Me.lblZoneVibrationSensitivityValue.Name = "lblZoneVibrationSensitivityValue"
    Me.lblZoneVibrationSensitivityValue.Size = New System.Drawing.Size(150, 30)
    Me.lblZoneVibrationSensitivityValue.TabIndex = 3
    Me.lblZoneVibrationSensitivityValue.Text = "P30-38E: Zone / Vibration Sensitivity"
    '
    'lblZoneType
    '
    Me.lblZoneType.BackColor = System.Drawing.SystemColors.Control
    Me.lblZoneType.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblZoneType.Location = New System.Drawing.Point(70, 150)
    Me.lblZoneType.Name = "lblZoneType"
    Me.lblZoneType.Size = New System.Drawing.Size(120, 16)
    Me.lblZoneType.TabIndex = 2
    Me.lblZoneType.Text = "Zone Type"
    Me.lblZoneType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'lblZone
    '
    Me.lblZone.BackColor = System.Drawing.SystemColors.Control
    Me.lblZone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblZone.Location = New System.Drawing.Point(10, 150)
    Me.lblZone.Name = "lblZone"
    Me.lblZone.Size = New System.Drawing.Size(48, 16)
    Me.lblZone.TabIndex = 0
    Me.lblZone.Text = "Zone"
    Me.lblZone.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'VScrollBar1
    '
    Me.VScrollBar1.Dock = System.Windows.Forms.DockStyle.Right
    Me.VScrollBar1.Location = New System.Drawing.Point(1136, 170)
    Me.VScrollBar1.Name = "VScrollBar1"
    Me.VScrollBar1.Size = New System.Drawing.Size(16, 274)
    Me.VScrollBar1.TabIndex = 1
    '
    'HScrollBar1
    '
    Me.HScrollBar1.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.HScrollBar1.Location = New System.Drawing.Point(0, 444)
    Me.HScrollBar1.Name = "HScrollBar1"
    Me.HScrollBar1.Size = New System.Drawing.Size(1152, 16)
    Me.HScrollBar1.TabIndex = 2
    '
    'pnlDetails
    '
    Me.pnlDetails.AutoScrollMargin = New System.Drawing.Size(0, 10)
    Me.pnlDetails.Location = New System.Drawing.Point(0, 170)
    Me.pnlDetails.Name = "pnlDetails"
    Me.pnlDetails.Size = New System.Drawing.Size(1064, 254)
    Me.pnlDetails.TabIndex = 0
    '
    'lblDivider
    '
    Me.lblDivider.BackColor = System.Drawing.Color.Black
    Me.lblDivider.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.lblDivider.Location = New System.Drawing.Point(0, 169)
    Me.lblDivider.Name = "lblDivider"
    Me.lblDivider.Size = New System.Drawing.Size(1152, 1)
    Me.lblDivider.TabIndex = 73
    Me.lblDivider.Text = "Divider"
    '
    'pageEco8Zones
    '
    Me.Controls.Add(Me.VScrollBar1)
    Me.Controls.Add(Me.pnlHeaderSpacer)
    Me.Controls.Add(Me.HScrollBar1)
    Me.Controls.Add(Me.pnlDetails)
    Me.Name = "pageEco8Zones"
    Me.Size = New System.Drawing.Size(1152, 460)
    Me.pnlHeaderSpacer.ResumeLayout(False)
    Me.pnlHeader.ResumeLayout(False)
    Me.pnlHeader.PerformLayout()
    CType(Me.picVibrationSensor, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.picDetectors, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub

End Class
