Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pageD8_D16Zones3
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
    Private components As IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pageD8_D16Zones3))
        Me.picDetectors = New System.Windows.Forms.PictureBox()
        Me.lblZoneTypeNote = New System.Windows.Forms.Label()
        Me.lblZoneType = New System.Windows.Forms.Label()
        Me.picVibrationSensor = New System.Windows.Forms.PictureBox()
        Me.lblZoneEntryDelayType = New System.Windows.Forms.Label()
        Me.lblZoneLockOut = New System.Windows.Forms.Label()
        Me.lblZoneVibrationSensitivityValue = New System.Windows.Forms.Label()
        Me.lblZoneTwoTrigger = New System.Windows.Forms.Label()
        Me.lblZoneOperation = New System.Windows.Forms.Label()
        Me.lblZoneOperateArea1 = New System.Windows.Forms.Label()
        Me.lblZoneOperateArea2 = New System.Windows.Forms.Label()
        Me.lblZoneOperateMonitor = New System.Windows.Forms.Label()
        Me.lblZoneOperate24Hours = New System.Windows.Forms.Label()
        Me.lblZoneOperateDay = New System.Windows.Forms.Label()
        Me.lblZoneOutput = New System.Windows.Forms.Label()
        Me.lblZoneOutputReset = New System.Windows.Forms.Label()
        Me.lblZoneOutputSonalert = New System.Windows.Forms.Label()
        Me.lblZoneOutputSiren = New System.Windows.Forms.Label()
        Me.lblZoneOutputAuxilary1 = New System.Windows.Forms.Label()
        Me.lblZoneOutputAuxilary2 = New System.Windows.Forms.Label()
        Me.lblZoneReport = New System.Windows.Forms.Label()
        Me.lblZoneReportSupervisory = New System.Windows.Forms.Label()
        Me.lblZoneReportMultiple = New System.Windows.Forms.Label()
        Me.lblZoneReportToClient2 = New System.Windows.Forms.Label()
        Me.lblZoneReportRestore = New System.Windows.Forms.Label()
        Me.lblZoneReportAlarm = New System.Windows.Forms.Label()
        Me.lblZoneNoMemoryWarning = New System.Windows.Forms.Label()
        Me.lblZoneXpandLatch = New System.Windows.Forms.Label()
        Me.lblZoneXpandFollower = New System.Windows.Forms.Label()
        Me.lblZoneInputEnable = New System.Windows.Forms.Label()
        Me.lblZoneOutputStrobe = New System.Windows.Forms.Label()
        Me.lblZoneReportAlarmSMS = New System.Windows.Forms.Label()
        Me.lblZoneReportRestoreSMS = New System.Windows.Forms.Label()
        CType(Me.picDetectors, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picVibrationSensor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picDetectors
        '
        Me.picDetectors.Image = CType(resources.GetObject("picDetectors.Image"), System.Drawing.Image)
        Me.picDetectors.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picDetectors.Location = New System.Drawing.Point(18, 98)
        Me.picDetectors.Name = "picDetectors"
        Me.picDetectors.Size = New System.Drawing.Size(97, 70)
        Me.picDetectors.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picDetectors.TabIndex = 492
        Me.picDetectors.TabStop = False
        '
        'lblZoneTypeNote
        '
        Me.lblZoneTypeNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZoneTypeNote.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblZoneTypeNote.Location = New System.Drawing.Point(18, 47)
        Me.lblZoneTypeNote.Name = "lblZoneTypeNote"
        Me.lblZoneTypeNote.Size = New System.Drawing.Size(200, 42)
        Me.lblZoneTypeNote.TabIndex = 491
        Me.lblZoneTypeNote.Text = "Zone Type can only be changed if a Radio Device has been programmed."
        '
        'lblZoneType
        '
        Me.lblZoneType.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneType.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZoneType.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblZoneType.Location = New System.Drawing.Point(18, 20)
        Me.lblZoneType.Name = "lblZoneType"
        Me.lblZoneType.Size = New System.Drawing.Size(200, 16)
        Me.lblZoneType.TabIndex = 490
        Me.lblZoneType.Text = "Zone Type"
        Me.lblZoneType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picVibrationSensor
        '
        Me.picVibrationSensor.Image = CType(My.Resources.Resources.Nessensor, System.Drawing.Image)
        Me.picVibrationSensor.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picVibrationSensor.Location = New System.Drawing.Point(18, 276)
        Me.picVibrationSensor.Name = "picVibrationSensor"
        Me.picVibrationSensor.Size = New System.Drawing.Size(120, 52)
        Me.picVibrationSensor.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picVibrationSensor.TabIndex = 520
        Me.picVibrationSensor.TabStop = False
        '
        'lblZoneEntryDelayType
        '
        Me.lblZoneEntryDelayType.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneEntryDelayType.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZoneEntryDelayType.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblZoneEntryDelayType.Location = New System.Drawing.Point(18, 480)
        Me.lblZoneEntryDelayType.Name = "lblZoneEntryDelayType"
        Me.lblZoneEntryDelayType.Size = New System.Drawing.Size(200, 16)
        Me.lblZoneEntryDelayType.TabIndex = 496
        Me.lblZoneEntryDelayType.Text = "P40-43E: Entry Delay"
        '
        'lblZoneLockOut
        '
        Me.lblZoneLockOut.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneLockOut.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZoneLockOut.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblZoneLockOut.Location = New System.Drawing.Point(18, 750)
        Me.lblZoneLockOut.Name = "lblZoneLockOut"
        Me.lblZoneLockOut.Size = New System.Drawing.Size(200, 16)
        Me.lblZoneLockOut.TabIndex = 498
        Me.lblZoneLockOut.Text = "P44E: Lockout"
        '
        'lblZoneVibrationSensitivityValue
        '
        Me.lblZoneVibrationSensitivityValue.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneVibrationSensitivityValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZoneVibrationSensitivityValue.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblZoneVibrationSensitivityValue.Location = New System.Drawing.Point(18, 250)
        Me.lblZoneVibrationSensitivityValue.Name = "lblZoneVibrationSensitivityValue"
        Me.lblZoneVibrationSensitivityValue.Size = New System.Drawing.Size(200, 16)
        Me.lblZoneVibrationSensitivityValue.TabIndex = 495
        Me.lblZoneVibrationSensitivityValue.Text = "P30-38E: Zone / Vibration Sensitivity"
        '
        'lblZoneTwoTrigger
        '
        Me.lblZoneTwoTrigger.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneTwoTrigger.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZoneTwoTrigger.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblZoneTwoTrigger.Location = New System.Drawing.Point(18, 730)
        Me.lblZoneTwoTrigger.Name = "lblZoneTwoTrigger"
        Me.lblZoneTwoTrigger.Size = New System.Drawing.Size(200, 16)
        Me.lblZoneTwoTrigger.TabIndex = 497
        Me.lblZoneTwoTrigger.Text = "P39E: Two Trigger"
        '
        'lblZoneOperation
        '
        Me.lblZoneOperation.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneOperation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZoneOperation.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblZoneOperation.Location = New System.Drawing.Point(18, 790)
        Me.lblZoneOperation.Name = "lblZoneOperation"
        Me.lblZoneOperation.Size = New System.Drawing.Size(60, 16)
        Me.lblZoneOperation.TabIndex = 499
        Me.lblZoneOperation.Text = "Operation"
        '
        'lblZoneOperateArea1
        '
        Me.lblZoneOperateArea1.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneOperateArea1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZoneOperateArea1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblZoneOperateArea1.Location = New System.Drawing.Point(18, 810)
        Me.lblZoneOperateArea1.Name = "lblZoneOperateArea1"
        Me.lblZoneOperateArea1.Size = New System.Drawing.Size(200, 16)
        Me.lblZoneOperateArea1.TabIndex = 500
        Me.lblZoneOperateArea1.Text = "P45E: Area 1"
        '
        'lblZoneOperateArea2
        '
        Me.lblZoneOperateArea2.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneOperateArea2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZoneOperateArea2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblZoneOperateArea2.Location = New System.Drawing.Point(18, 830)
        Me.lblZoneOperateArea2.Name = "lblZoneOperateArea2"
        Me.lblZoneOperateArea2.Size = New System.Drawing.Size(200, 16)
        Me.lblZoneOperateArea2.TabIndex = 501
        Me.lblZoneOperateArea2.Text = "P46E: Area 2"
        '
        'lblZoneOperateMonitor
        '
        Me.lblZoneOperateMonitor.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneOperateMonitor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZoneOperateMonitor.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblZoneOperateMonitor.Location = New System.Drawing.Point(18, 850)
        Me.lblZoneOperateMonitor.Name = "lblZoneOperateMonitor"
        Me.lblZoneOperateMonitor.Size = New System.Drawing.Size(200, 16)
        Me.lblZoneOperateMonitor.TabIndex = 502
        Me.lblZoneOperateMonitor.Text = "P51E: Home Mode"
        '
        'lblZoneOperate24Hours
        '
        Me.lblZoneOperate24Hours.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneOperate24Hours.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZoneOperate24Hours.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblZoneOperate24Hours.Location = New System.Drawing.Point(18, 870)
        Me.lblZoneOperate24Hours.Name = "lblZoneOperate24Hours"
        Me.lblZoneOperate24Hours.Size = New System.Drawing.Size(200, 16)
        Me.lblZoneOperate24Hours.TabIndex = 503
        Me.lblZoneOperate24Hours.Text = "P52E: 24 Hours"
        '
        'lblZoneOperateDay
        '
        Me.lblZoneOperateDay.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneOperateDay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZoneOperateDay.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblZoneOperateDay.Location = New System.Drawing.Point(18, 890)
        Me.lblZoneOperateDay.Name = "lblZoneOperateDay"
        Me.lblZoneOperateDay.Size = New System.Drawing.Size(200, 16)
        Me.lblZoneOperateDay.TabIndex = 504
        Me.lblZoneOperateDay.Text = "P53E: Day"
        '
        'lblZoneOutput
        '
        Me.lblZoneOutput.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneOutput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZoneOutput.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblZoneOutput.Location = New System.Drawing.Point(18, 930)
        Me.lblZoneOutput.Name = "lblZoneOutput"
        Me.lblZoneOutput.Size = New System.Drawing.Size(60, 16)
        Me.lblZoneOutput.TabIndex = 505
        Me.lblZoneOutput.Text = "Output"
        '
        'lblZoneOutputReset
        '
        Me.lblZoneOutputReset.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneOutputReset.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZoneOutputReset.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblZoneOutputReset.Location = New System.Drawing.Point(18, 950)
        Me.lblZoneOutputReset.Name = "lblZoneOutputReset"
        Me.lblZoneOutputReset.Size = New System.Drawing.Size(200, 16)
        Me.lblZoneOutputReset.TabIndex = 506
        Me.lblZoneOutputReset.Text = "P54E: Reset"
        '
        'lblZoneOutputSonalert
        '
        Me.lblZoneOutputSonalert.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneOutputSonalert.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZoneOutputSonalert.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblZoneOutputSonalert.Location = New System.Drawing.Point(18, 990)
        Me.lblZoneOutputSonalert.Name = "lblZoneOutputSonalert"
        Me.lblZoneOutputSonalert.Size = New System.Drawing.Size(200, 16)
        Me.lblZoneOutputSonalert.TabIndex = 507
        Me.lblZoneOutputSonalert.Text = "P56E: Sonalert"
        '
        'lblZoneOutputSiren
        '
        Me.lblZoneOutputSiren.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneOutputSiren.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZoneOutputSiren.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblZoneOutputSiren.Location = New System.Drawing.Point(18, 1010)
        Me.lblZoneOutputSiren.Name = "lblZoneOutputSiren"
        Me.lblZoneOutputSiren.Size = New System.Drawing.Size(200, 16)
        Me.lblZoneOutputSiren.TabIndex = 508
        Me.lblZoneOutputSiren.Text = "P57E: Siren"
        '
        'lblZoneOutputAuxilary1
        '
        Me.lblZoneOutputAuxilary1.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneOutputAuxilary1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZoneOutputAuxilary1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblZoneOutputAuxilary1.Location = New System.Drawing.Point(18, 1030)
        Me.lblZoneOutputAuxilary1.Name = "lblZoneOutputAuxilary1"
        Me.lblZoneOutputAuxilary1.Size = New System.Drawing.Size(200, 16)
        Me.lblZoneOutputAuxilary1.TabIndex = 509
        Me.lblZoneOutputAuxilary1.Text = "P58E: Aux1"
        '
        'lblZoneOutputAuxilary2
        '
        Me.lblZoneOutputAuxilary2.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneOutputAuxilary2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZoneOutputAuxilary2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblZoneOutputAuxilary2.Location = New System.Drawing.Point(18, 1050)
        Me.lblZoneOutputAuxilary2.Name = "lblZoneOutputAuxilary2"
        Me.lblZoneOutputAuxilary2.Size = New System.Drawing.Size(200, 16)
        Me.lblZoneOutputAuxilary2.TabIndex = 510
        Me.lblZoneOutputAuxilary2.Text = "P59E: Aux2"
        '
        'lblZoneReport
        '
        Me.lblZoneReport.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneReport.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZoneReport.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblZoneReport.Location = New System.Drawing.Point(18, 1090)
        Me.lblZoneReport.Name = "lblZoneReport"
        Me.lblZoneReport.Size = New System.Drawing.Size(60, 16)
        Me.lblZoneReport.TabIndex = 511
        Me.lblZoneReport.Text = "Report"
        '
        'lblZoneReportSupervisory
        '
        Me.lblZoneReportSupervisory.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneReportSupervisory.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZoneReportSupervisory.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblZoneReportSupervisory.Location = New System.Drawing.Point(18, 1110)
        Me.lblZoneReportSupervisory.Name = "lblZoneReportSupervisory"
        Me.lblZoneReportSupervisory.Size = New System.Drawing.Size(200, 16)
        Me.lblZoneReportSupervisory.TabIndex = 512
        Me.lblZoneReportSupervisory.Text = "P65E: Supervisory"
        '
        'lblZoneReportMultiple
        '
        Me.lblZoneReportMultiple.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneReportMultiple.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZoneReportMultiple.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblZoneReportMultiple.Location = New System.Drawing.Point(18, 1170)
        Me.lblZoneReportMultiple.Name = "lblZoneReportMultiple"
        Me.lblZoneReportMultiple.Size = New System.Drawing.Size(200, 16)
        Me.lblZoneReportMultiple.TabIndex = 515
        Me.lblZoneReportMultiple.Text = "P78E: Multiple"
        '
        'lblZoneReportToClient2
        '
        Me.lblZoneReportToClient2.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneReportToClient2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZoneReportToClient2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblZoneReportToClient2.Location = New System.Drawing.Point(18, 1190)
        Me.lblZoneReportToClient2.Name = "lblZoneReportToClient2"
        Me.lblZoneReportToClient2.Size = New System.Drawing.Size(200, 16)
        Me.lblZoneReportToClient2.TabIndex = 516
        Me.lblZoneReportToClient2.Text = "P79E: Client 2"
        '
        'lblZoneReportRestore
        '
        Me.lblZoneReportRestore.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneReportRestore.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZoneReportRestore.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblZoneReportRestore.Location = New System.Drawing.Point(18, 1150)
        Me.lblZoneReportRestore.Name = "lblZoneReportRestore"
        Me.lblZoneReportRestore.Size = New System.Drawing.Size(200, 16)
        Me.lblZoneReportRestore.TabIndex = 514
        Me.lblZoneReportRestore.Text = "P76E: Restores by Contact ID"
        '
        'lblZoneReportAlarm
        '
        Me.lblZoneReportAlarm.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneReportAlarm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZoneReportAlarm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblZoneReportAlarm.Location = New System.Drawing.Point(18, 1130)
        Me.lblZoneReportAlarm.Name = "lblZoneReportAlarm"
        Me.lblZoneReportAlarm.Size = New System.Drawing.Size(200, 16)
        Me.lblZoneReportAlarm.TabIndex = 513
        Me.lblZoneReportAlarm.Text = "P74E: Alarms by Contact ID"
        '
        'lblZoneNoMemoryWarning
        '
        Me.lblZoneNoMemoryWarning.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneNoMemoryWarning.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZoneNoMemoryWarning.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblZoneNoMemoryWarning.Location = New System.Drawing.Point(18, 1290)
        Me.lblZoneNoMemoryWarning.Name = "lblZoneNoMemoryWarning"
        Me.lblZoneNoMemoryWarning.Size = New System.Drawing.Size(200, 16)
        Me.lblZoneNoMemoryWarning.TabIndex = 517
        Me.lblZoneNoMemoryWarning.Text = "P94E: No Memory Warning"
        '
        'lblZoneXpandLatch
        '
        Me.lblZoneXpandLatch.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneXpandLatch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZoneXpandLatch.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblZoneXpandLatch.Location = New System.Drawing.Point(18, 1330)
        Me.lblZoneXpandLatch.Name = "lblZoneXpandLatch"
        Me.lblZoneXpandLatch.Size = New System.Drawing.Size(200, 16)
        Me.lblZoneXpandLatch.TabIndex = 519
        Me.lblZoneXpandLatch.Text = "P119E: Expander Zone Latch"
        '
        'lblZoneXpandFollower
        '
        Me.lblZoneXpandFollower.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneXpandFollower.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZoneXpandFollower.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblZoneXpandFollower.Location = New System.Drawing.Point(18, 1310)
        Me.lblZoneXpandFollower.Name = "lblZoneXpandFollower"
        Me.lblZoneXpandFollower.Size = New System.Drawing.Size(200, 16)
        Me.lblZoneXpandFollower.TabIndex = 518
        Me.lblZoneXpandFollower.Text = "P118E: Expander Zone Follower"
        '
        'lblZoneInputEnable
        '
        Me.lblZoneInputEnable.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneInputEnable.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZoneInputEnable.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblZoneInputEnable.Location = New System.Drawing.Point(18, 1350)
        Me.lblZoneInputEnable.Name = "lblZoneInputEnable"
        Me.lblZoneInputEnable.Size = New System.Drawing.Size(200, 16)
        Me.lblZoneInputEnable.TabIndex = 521
        Me.lblZoneInputEnable.Text = "P125E: Zone Input Enable"
        '
        'lblZoneOutputStrobe
        '
        Me.lblZoneOutputStrobe.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneOutputStrobe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZoneOutputStrobe.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblZoneOutputStrobe.Location = New System.Drawing.Point(18, 970)
        Me.lblZoneOutputStrobe.Name = "lblZoneOutputStrobe"
        Me.lblZoneOutputStrobe.Size = New System.Drawing.Size(200, 16)
        Me.lblZoneOutputStrobe.TabIndex = 526
        Me.lblZoneOutputStrobe.Text = "P55E: Strobe"
        '
        'lblZoneReportAlarmSMS
        '
        Me.lblZoneReportAlarmSMS.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneReportAlarmSMS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZoneReportAlarmSMS.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblZoneReportAlarmSMS.Location = New System.Drawing.Point(18, 1210)
        Me.lblZoneReportAlarmSMS.Name = "lblZoneReportAlarmSMS"
        Me.lblZoneReportAlarmSMS.Size = New System.Drawing.Size(200, 16)
        Me.lblZoneReportAlarmSMS.TabIndex = 528
        Me.lblZoneReportAlarmSMS.Text = "P190E: Alarms by SMS"
        '
        'lblZoneReportRestoreSMS
        '
        Me.lblZoneReportRestoreSMS.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneReportRestoreSMS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZoneReportRestoreSMS.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblZoneReportRestoreSMS.Location = New System.Drawing.Point(18, 1230)
        Me.lblZoneReportRestoreSMS.Name = "lblZoneReportRestoreSMS"
        Me.lblZoneReportRestoreSMS.Size = New System.Drawing.Size(200, 16)
        Me.lblZoneReportRestoreSMS.TabIndex = 529
        Me.lblZoneReportRestoreSMS.Text = "P192E: Restores by SMS"
        '
        'pageD8_D16Zones3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoScrollMargin = New System.Drawing.Size(0, 20)
        Me.Controls.Add(Me.lblZoneReportAlarmSMS)
        Me.Controls.Add(Me.lblZoneReportRestoreSMS)
        Me.Controls.Add(Me.lblZoneOutputStrobe)
        Me.Controls.Add(Me.picVibrationSensor)
        Me.Controls.Add(Me.lblZoneEntryDelayType)
        Me.Controls.Add(Me.lblZoneLockOut)
        Me.Controls.Add(Me.lblZoneVibrationSensitivityValue)
        Me.Controls.Add(Me.lblZoneTwoTrigger)
        Me.Controls.Add(Me.lblZoneOperation)
        Me.Controls.Add(Me.lblZoneOperateArea1)
        Me.Controls.Add(Me.lblZoneOperateArea2)
        Me.Controls.Add(Me.lblZoneOperateMonitor)
        Me.Controls.Add(Me.lblZoneOperate24Hours)
        Me.Controls.Add(Me.lblZoneOperateDay)
        Me.Controls.Add(Me.lblZoneOutput)
        Me.Controls.Add(Me.lblZoneOutputReset)
        Me.Controls.Add(Me.lblZoneOutputSonalert)
        Me.Controls.Add(Me.lblZoneOutputSiren)
        Me.Controls.Add(Me.lblZoneOutputAuxilary1)
        Me.Controls.Add(Me.lblZoneOutputAuxilary2)
        Me.Controls.Add(Me.lblZoneReport)
        Me.Controls.Add(Me.lblZoneReportSupervisory)
        Me.Controls.Add(Me.lblZoneReportMultiple)
        Me.Controls.Add(Me.lblZoneReportToClient2)
        Me.Controls.Add(Me.lblZoneReportRestore)
        Me.Controls.Add(Me.lblZoneReportAlarm)
        Me.Controls.Add(Me.lblZoneNoMemoryWarning)
        Me.Controls.Add(Me.lblZoneXpandLatch)
        Me.Controls.Add(Me.lblZoneXpandFollower)
        Me.Controls.Add(Me.lblZoneInputEnable)
        Me.Controls.Add(Me.picDetectors)
        Me.Controls.Add(Me.lblZoneTypeNote)
        Me.Controls.Add(Me.lblZoneType)
        Me.Name = "pageD8_D16Zones3"
        Me.Size = New System.Drawing.Size(783, 1400)
        CType(Me.picDetectors, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picVibrationSensor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    ' Unchangeable Labels
    Friend WithEvents picDetectors As System.Windows.Forms.PictureBox
    Friend WithEvents lblZoneTypeNote As System.Windows.Forms.Label
    Friend WithEvents lblZoneType As System.Windows.Forms.Label
    Friend WithEvents picVibrationSensor As System.Windows.Forms.PictureBox
    Friend WithEvents lblZoneEntryDelayType As System.Windows.Forms.Label
    Friend WithEvents lblZoneLockOut As System.Windows.Forms.Label
    Friend WithEvents lblZoneVibrationSensitivityValue As System.Windows.Forms.Label
    Friend WithEvents lblZoneTwoTrigger As System.Windows.Forms.Label
    Friend WithEvents lblZoneOperation As System.Windows.Forms.Label
    Friend WithEvents lblZoneOperateArea1 As System.Windows.Forms.Label
    Friend WithEvents lblZoneOperateArea2 As System.Windows.Forms.Label
    Friend WithEvents lblZoneOperateMonitor As System.Windows.Forms.Label
    Friend WithEvents lblZoneOperate24Hours As System.Windows.Forms.Label
    Friend WithEvents lblZoneOperateDay As System.Windows.Forms.Label
    Friend WithEvents lblZoneOutput As System.Windows.Forms.Label
    Friend WithEvents lblZoneOutputReset As System.Windows.Forms.Label
    Friend WithEvents lblZoneOutputSonalert As System.Windows.Forms.Label
    Friend WithEvents lblZoneOutputSiren As System.Windows.Forms.Label
    Friend WithEvents lblZoneOutputAuxilary1 As System.Windows.Forms.Label
    Friend WithEvents lblZoneOutputAuxilary2 As System.Windows.Forms.Label
    Friend WithEvents lblZoneReport As System.Windows.Forms.Label
    Friend WithEvents lblZoneReportSupervisory As System.Windows.Forms.Label
    Friend WithEvents lblZoneReportMultiple As System.Windows.Forms.Label
    Friend WithEvents lblZoneReportToClient2 As System.Windows.Forms.Label
    Friend WithEvents lblZoneReportRestore As System.Windows.Forms.Label
    Friend WithEvents lblZoneReportAlarm As System.Windows.Forms.Label
    Friend WithEvents lblZoneNoMemoryWarning As System.Windows.Forms.Label
    Friend WithEvents lblZoneXpandLatch As System.Windows.Forms.Label
    Friend WithEvents lblZoneXpandFollower As System.Windows.Forms.Label
    Friend WithEvents lblZoneInputEnable As System.Windows.Forms.Label
    Friend WithEvents lblZoneOutputStrobe As System.Windows.Forms.Label
    Friend WithEvents lblZoneReportAlarmSMS As Label
    Friend WithEvents lblZoneReportRestoreSMS As Label
End Class
