<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pageD8_D16Zones
    Inherits ScrollableHeaderContentPage

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pageD8_D16Zones))
        Me.pnlHeaderBuffer = New System.Windows.Forms.Panel()
        Me.lblLineZoneArmWithSingleReadAndPushbutton = New System.Windows.Forms.Label()
        Me.lblLineZoneRequestToExitInput = New System.Windows.Forms.Label()
        Me.lblLineZoneKeyswitchArmDisarm = New System.Windows.Forms.Label()
        Me.lblLineZoneKeyswitchMonitorDisarm = New System.Windows.Forms.Label()
        Me.lblZoneKeyswitchArmDisarm = New System.Windows.Forms.Label()
        Me.lblZoneRequestToExitInput = New System.Windows.Forms.Label()
        Me.lblZoneKeyswitchMonitorDisarm = New System.Windows.Forms.Label()
        Me.lblZoneArmWithSingleReadAndPushbutton = New System.Windows.Forms.Label()
        Me.lblZoneF = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lblLineNoMemoryWarning = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblLineExpanderZoneFollower = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblLineZoneInputEnable = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblLineExpanderZoneLatch = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblLine01 = New System.Windows.Forms.Label()
        Me.lblZoneD = New System.Windows.Forms.Label()
        Me.lblZoneE = New System.Windows.Forms.Label()
        Me.lblZoneInputEnable = New System.Windows.Forms.Label()
        Me.picVibrationSensor = New System.Windows.Forms.PictureBox()
        Me.picDetectors = New System.Windows.Forms.PictureBox()
        Me.lblZoneTypeNote = New System.Windows.Forms.Label()
        Me.lblZoneLockOut = New System.Windows.Forms.Label()
        Me.lblReport = New System.Windows.Forms.Label()
        Me.lblOutput = New System.Windows.Forms.Label()
        Me.lblOperation = New System.Windows.Forms.Label()
        Me.lblZoneXpandFollower = New System.Windows.Forms.Label()
        Me.lblZoneXpandLatch = New System.Windows.Forms.Label()
        Me.lblZoneNoMemoryWaning = New System.Windows.Forms.Label()
        Me.lblZoneReportAlarm = New System.Windows.Forms.Label()
        Me.lblZoneReportRestore = New System.Windows.Forms.Label()
        Me.lblZoneReportToClient2 = New System.Windows.Forms.Label()
        Me.lblZoneReportMultiple = New System.Windows.Forms.Label()
        Me.lblZoneOutputAuxilary2 = New System.Windows.Forms.Label()
        Me.lblZoneReportSupervisory = New System.Windows.Forms.Label()
        Me.lblZoneOutputAuxilary1 = New System.Windows.Forms.Label()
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
        Me.pnlHeader.SuspendLayout()
        Me.pnlHeaderBuffer.SuspendLayout()
        CType(Me.picVibrationSensor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDetectors, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlHeader
        '
        Me.pnlHeader.Controls.Add(Me.pnlHeaderBuffer)
        resources.ApplyResources(Me.pnlHeader, "pnlHeader")
        '
        'lblDivider
        '
        resources.ApplyResources(Me.lblDivider, "lblDivider")
        '
        'pnlContent
        '
        resources.ApplyResources(Me.pnlContent, "pnlContent")
        '
        'pnlHeaderBuffer
        '
        Me.pnlHeaderBuffer.Controls.Add(Me.lblLineZoneArmWithSingleReadAndPushbutton)
        Me.pnlHeaderBuffer.Controls.Add(Me.lblLineZoneRequestToExitInput)
        Me.pnlHeaderBuffer.Controls.Add(Me.lblLineZoneKeyswitchArmDisarm)
        Me.pnlHeaderBuffer.Controls.Add(Me.lblLineZoneKeyswitchMonitorDisarm)
        Me.pnlHeaderBuffer.Controls.Add(Me.lblZoneKeyswitchArmDisarm)
        Me.pnlHeaderBuffer.Controls.Add(Me.lblZoneRequestToExitInput)
        Me.pnlHeaderBuffer.Controls.Add(Me.lblZoneKeyswitchMonitorDisarm)
        Me.pnlHeaderBuffer.Controls.Add(Me.lblZoneArmWithSingleReadAndPushbutton)
        Me.pnlHeaderBuffer.Controls.Add(Me.lblZoneF)
        Me.pnlHeaderBuffer.Controls.Add(Me.Label29)
        Me.pnlHeaderBuffer.Controls.Add(Me.Label28)
        Me.pnlHeaderBuffer.Controls.Add(Me.Label27)
        Me.pnlHeaderBuffer.Controls.Add(Me.Label26)
        Me.pnlHeaderBuffer.Controls.Add(Me.Label25)
        Me.pnlHeaderBuffer.Controls.Add(Me.Label24)
        Me.pnlHeaderBuffer.Controls.Add(Me.Label23)
        Me.pnlHeaderBuffer.Controls.Add(Me.Label22)
        Me.pnlHeaderBuffer.Controls.Add(Me.Label21)
        Me.pnlHeaderBuffer.Controls.Add(Me.Label20)
        Me.pnlHeaderBuffer.Controls.Add(Me.Label19)
        Me.pnlHeaderBuffer.Controls.Add(Me.Label18)
        Me.pnlHeaderBuffer.Controls.Add(Me.lblLineNoMemoryWarning)
        Me.pnlHeaderBuffer.Controls.Add(Me.Label16)
        Me.pnlHeaderBuffer.Controls.Add(Me.Label15)
        Me.pnlHeaderBuffer.Controls.Add(Me.Label14)
        Me.pnlHeaderBuffer.Controls.Add(Me.lblLineExpanderZoneFollower)
        Me.pnlHeaderBuffer.Controls.Add(Me.Label12)
        Me.pnlHeaderBuffer.Controls.Add(Me.Label11)
        Me.pnlHeaderBuffer.Controls.Add(Me.Label10)
        Me.pnlHeaderBuffer.Controls.Add(Me.lblLineZoneInputEnable)
        Me.pnlHeaderBuffer.Controls.Add(Me.Label8)
        Me.pnlHeaderBuffer.Controls.Add(Me.Label7)
        Me.pnlHeaderBuffer.Controls.Add(Me.Label6)
        Me.pnlHeaderBuffer.Controls.Add(Me.Label5)
        Me.pnlHeaderBuffer.Controls.Add(Me.lblLineExpanderZoneLatch)
        Me.pnlHeaderBuffer.Controls.Add(Me.Label3)
        Me.pnlHeaderBuffer.Controls.Add(Me.Label2)
        Me.pnlHeaderBuffer.Controls.Add(Me.Label1)
        Me.pnlHeaderBuffer.Controls.Add(Me.lblLine01)
        Me.pnlHeaderBuffer.Controls.Add(Me.lblZoneD)
        Me.pnlHeaderBuffer.Controls.Add(Me.lblZoneE)
        Me.pnlHeaderBuffer.Controls.Add(Me.lblZoneInputEnable)
        Me.pnlHeaderBuffer.Controls.Add(Me.picVibrationSensor)
        Me.pnlHeaderBuffer.Controls.Add(Me.picDetectors)
        Me.pnlHeaderBuffer.Controls.Add(Me.lblZoneTypeNote)
        Me.pnlHeaderBuffer.Controls.Add(Me.lblZoneLockOut)
        Me.pnlHeaderBuffer.Controls.Add(Me.lblReport)
        Me.pnlHeaderBuffer.Controls.Add(Me.lblOutput)
        Me.pnlHeaderBuffer.Controls.Add(Me.lblOperation)
        Me.pnlHeaderBuffer.Controls.Add(Me.lblZoneXpandFollower)
        Me.pnlHeaderBuffer.Controls.Add(Me.lblZoneXpandLatch)
        Me.pnlHeaderBuffer.Controls.Add(Me.lblZoneNoMemoryWaning)
        Me.pnlHeaderBuffer.Controls.Add(Me.lblZoneReportAlarm)
        Me.pnlHeaderBuffer.Controls.Add(Me.lblZoneReportRestore)
        Me.pnlHeaderBuffer.Controls.Add(Me.lblZoneReportToClient2)
        Me.pnlHeaderBuffer.Controls.Add(Me.lblZoneReportMultiple)
        Me.pnlHeaderBuffer.Controls.Add(Me.lblZoneOutputAuxilary2)
        Me.pnlHeaderBuffer.Controls.Add(Me.lblZoneReportSupervisory)
        Me.pnlHeaderBuffer.Controls.Add(Me.lblZoneOutputAuxilary1)
        Me.pnlHeaderBuffer.Controls.Add(Me.lblZoneOutputSiren)
        Me.pnlHeaderBuffer.Controls.Add(Me.lblZoneOutputSonalert)
        Me.pnlHeaderBuffer.Controls.Add(Me.lblZoneOperateDay)
        Me.pnlHeaderBuffer.Controls.Add(Me.lblZoneOutputStrobe)
        Me.pnlHeaderBuffer.Controls.Add(Me.lblZoneOutputReset)
        Me.pnlHeaderBuffer.Controls.Add(Me.lblZoneOperate24Hours)
        Me.pnlHeaderBuffer.Controls.Add(Me.lblZoneOperateArea1)
        Me.pnlHeaderBuffer.Controls.Add(Me.lblZoneC)
        Me.pnlHeaderBuffer.Controls.Add(Me.lblZoneTwoTrigger)
        Me.pnlHeaderBuffer.Controls.Add(Me.lblZoneB)
        Me.pnlHeaderBuffer.Controls.Add(Me.lblZoneOperateMonitor)
        Me.pnlHeaderBuffer.Controls.Add(Me.lblZoneOperateArea2)
        Me.pnlHeaderBuffer.Controls.Add(Me.lblZoneEntryDelayType)
        Me.pnlHeaderBuffer.Controls.Add(Me.lblZoneVibrationSensitivityValue)
        Me.pnlHeaderBuffer.Controls.Add(Me.lblZoneType)
        Me.pnlHeaderBuffer.Controls.Add(Me.lblZone)
        resources.ApplyResources(Me.pnlHeaderBuffer, "pnlHeaderBuffer")
        Me.pnlHeaderBuffer.Name = "pnlHeaderBuffer"
        '
        'lblLineZoneArmWithSingleReadAndPushbutton
        '
        Me.lblLineZoneArmWithSingleReadAndPushbutton.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.lblLineZoneArmWithSingleReadAndPushbutton, "lblLineZoneArmWithSingleReadAndPushbutton")
        Me.lblLineZoneArmWithSingleReadAndPushbutton.Name = "lblLineZoneArmWithSingleReadAndPushbutton"
        '
        'lblLineZoneRequestToExitInput
        '
        Me.lblLineZoneRequestToExitInput.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.lblLineZoneRequestToExitInput, "lblLineZoneRequestToExitInput")
        Me.lblLineZoneRequestToExitInput.Name = "lblLineZoneRequestToExitInput"
        '
        'lblLineZoneKeyswitchArmDisarm
        '
        Me.lblLineZoneKeyswitchArmDisarm.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.lblLineZoneKeyswitchArmDisarm, "lblLineZoneKeyswitchArmDisarm")
        Me.lblLineZoneKeyswitchArmDisarm.Name = "lblLineZoneKeyswitchArmDisarm"
        '
        'lblLineZoneKeyswitchMonitorDisarm
        '
        Me.lblLineZoneKeyswitchMonitorDisarm.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.lblLineZoneKeyswitchMonitorDisarm, "lblLineZoneKeyswitchMonitorDisarm")
        Me.lblLineZoneKeyswitchMonitorDisarm.Name = "lblLineZoneKeyswitchMonitorDisarm"
        '
        'lblZoneKeyswitchArmDisarm
        '
        Me.lblZoneKeyswitchArmDisarm.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneKeyswitchArmDisarm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZoneKeyswitchArmDisarm, "lblZoneKeyswitchArmDisarm")
        Me.lblZoneKeyswitchArmDisarm.Name = "lblZoneKeyswitchArmDisarm"
        '
        'lblZoneRequestToExitInput
        '
        Me.lblZoneRequestToExitInput.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneRequestToExitInput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZoneRequestToExitInput, "lblZoneRequestToExitInput")
        Me.lblZoneRequestToExitInput.Name = "lblZoneRequestToExitInput"
        '
        'lblZoneKeyswitchMonitorDisarm
        '
        Me.lblZoneKeyswitchMonitorDisarm.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneKeyswitchMonitorDisarm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZoneKeyswitchMonitorDisarm, "lblZoneKeyswitchMonitorDisarm")
        Me.lblZoneKeyswitchMonitorDisarm.Name = "lblZoneKeyswitchMonitorDisarm"
        '
        'lblZoneArmWithSingleReadAndPushbutton
        '
        Me.lblZoneArmWithSingleReadAndPushbutton.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneArmWithSingleReadAndPushbutton.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZoneArmWithSingleReadAndPushbutton, "lblZoneArmWithSingleReadAndPushbutton")
        Me.lblZoneArmWithSingleReadAndPushbutton.Name = "lblZoneArmWithSingleReadAndPushbutton"
        '
        'lblZoneF
        '
        Me.lblZoneF.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZoneF, "lblZoneF")
        Me.lblZoneF.Name = "lblZoneF"
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.Name = "Label29"
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.Name = "Label28"
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.Name = "Label27"
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.Name = "Label26"
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.Name = "Label25"
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.Name = "Label24"
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.Name = "Label23"
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.Name = "Label22"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.Name = "Label21"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Name = "Label20"
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Name = "Label19"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        '
        'lblLineNoMemoryWarning
        '
        Me.lblLineNoMemoryWarning.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.lblLineNoMemoryWarning, "lblLineNoMemoryWarning")
        Me.lblLineNoMemoryWarning.Name = "lblLineNoMemoryWarning"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Name = "Label15"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.Name = "Label14"
        '
        'lblLineExpanderZoneFollower
        '
        Me.lblLineExpanderZoneFollower.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.lblLineExpanderZoneFollower, "lblLineExpanderZoneFollower")
        Me.lblLineExpanderZoneFollower.Name = "lblLineExpanderZoneFollower"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'lblLineZoneInputEnable
        '
        Me.lblLineZoneInputEnable.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.lblLineZoneInputEnable, "lblLineZoneInputEnable")
        Me.lblLineZoneInputEnable.Name = "lblLineZoneInputEnable"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'lblLineExpanderZoneLatch
        '
        Me.lblLineExpanderZoneLatch.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.lblLineExpanderZoneLatch, "lblLineExpanderZoneLatch")
        Me.lblLineExpanderZoneLatch.Name = "lblLineExpanderZoneLatch"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'lblLine01
        '
        Me.lblLine01.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.lblLine01, "lblLine01")
        Me.lblLine01.Name = "lblLine01"
        '
        'lblZoneD
        '
        Me.lblZoneD.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZoneD, "lblZoneD")
        Me.lblZoneD.Name = "lblZoneD"
        '
        'lblZoneE
        '
        Me.lblZoneE.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZoneE, "lblZoneE")
        Me.lblZoneE.Name = "lblZoneE"
        '
        'lblZoneInputEnable
        '
        Me.lblZoneInputEnable.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneInputEnable.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZoneInputEnable, "lblZoneInputEnable")
        Me.lblZoneInputEnable.Name = "lblZoneInputEnable"
        '
        'picVibrationSensor
        '
        Me.picVibrationSensor.Image = My.Resources.Resources.Nessensor
        resources.ApplyResources(Me.picVibrationSensor, "picVibrationSensor")
        Me.picVibrationSensor.Name = "picVibrationSensor"
        Me.picVibrationSensor.TabStop = False
        '
        'picDetectors
        '
        resources.ApplyResources(Me.picDetectors, "picDetectors")
        Me.picDetectors.Name = "picDetectors"
        Me.picDetectors.TabStop = False
        '
        'lblZoneTypeNote
        '
        Me.lblZoneTypeNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZoneTypeNote, "lblZoneTypeNote")
        Me.lblZoneTypeNote.Name = "lblZoneTypeNote"
        '
        'lblZoneLockOut
        '
        Me.lblZoneLockOut.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneLockOut.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZoneLockOut, "lblZoneLockOut")
        Me.lblZoneLockOut.Name = "lblZoneLockOut"
        '
        'lblReport
        '
        Me.lblReport.BackColor = System.Drawing.SystemColors.Control
        Me.lblReport.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblReport, "lblReport")
        Me.lblReport.Name = "lblReport"
        '
        'lblOutput
        '
        Me.lblOutput.BackColor = System.Drawing.SystemColors.Control
        Me.lblOutput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblOutput, "lblOutput")
        Me.lblOutput.Name = "lblOutput"
        '
        'lblOperation
        '
        Me.lblOperation.BackColor = System.Drawing.SystemColors.Control
        Me.lblOperation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblOperation, "lblOperation")
        Me.lblOperation.Name = "lblOperation"
        '
        'lblZoneXpandFollower
        '
        Me.lblZoneXpandFollower.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneXpandFollower.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZoneXpandFollower, "lblZoneXpandFollower")
        Me.lblZoneXpandFollower.Name = "lblZoneXpandFollower"
        '
        'lblZoneXpandLatch
        '
        Me.lblZoneXpandLatch.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneXpandLatch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZoneXpandLatch, "lblZoneXpandLatch")
        Me.lblZoneXpandLatch.Name = "lblZoneXpandLatch"
        '
        'lblZoneNoMemoryWaning
        '
        Me.lblZoneNoMemoryWaning.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneNoMemoryWaning.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZoneNoMemoryWaning, "lblZoneNoMemoryWaning")
        Me.lblZoneNoMemoryWaning.Name = "lblZoneNoMemoryWaning"
        '
        'lblZoneReportAlarm
        '
        Me.lblZoneReportAlarm.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneReportAlarm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZoneReportAlarm, "lblZoneReportAlarm")
        Me.lblZoneReportAlarm.Name = "lblZoneReportAlarm"
        '
        'lblZoneReportRestore
        '
        Me.lblZoneReportRestore.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneReportRestore.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZoneReportRestore, "lblZoneReportRestore")
        Me.lblZoneReportRestore.Name = "lblZoneReportRestore"
        '
        'lblZoneReportToClient2
        '
        Me.lblZoneReportToClient2.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneReportToClient2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZoneReportToClient2, "lblZoneReportToClient2")
        Me.lblZoneReportToClient2.Name = "lblZoneReportToClient2"
        '
        'lblZoneReportMultiple
        '
        Me.lblZoneReportMultiple.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneReportMultiple.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZoneReportMultiple, "lblZoneReportMultiple")
        Me.lblZoneReportMultiple.Name = "lblZoneReportMultiple"
        '
        'lblZoneOutputAuxilary2
        '
        Me.lblZoneOutputAuxilary2.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneOutputAuxilary2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZoneOutputAuxilary2, "lblZoneOutputAuxilary2")
        Me.lblZoneOutputAuxilary2.Name = "lblZoneOutputAuxilary2"
        '
        'lblZoneReportSupervisory
        '
        Me.lblZoneReportSupervisory.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneReportSupervisory.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZoneReportSupervisory, "lblZoneReportSupervisory")
        Me.lblZoneReportSupervisory.Name = "lblZoneReportSupervisory"
        '
        'lblZoneOutputAuxilary1
        '
        Me.lblZoneOutputAuxilary1.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneOutputAuxilary1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZoneOutputAuxilary1, "lblZoneOutputAuxilary1")
        Me.lblZoneOutputAuxilary1.Name = "lblZoneOutputAuxilary1"
        '
        'lblZoneOutputSiren
        '
        Me.lblZoneOutputSiren.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneOutputSiren.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZoneOutputSiren, "lblZoneOutputSiren")
        Me.lblZoneOutputSiren.Name = "lblZoneOutputSiren"
        '
        'lblZoneOutputSonalert
        '
        Me.lblZoneOutputSonalert.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneOutputSonalert.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZoneOutputSonalert, "lblZoneOutputSonalert")
        Me.lblZoneOutputSonalert.Name = "lblZoneOutputSonalert"
        '
        'lblZoneOperateDay
        '
        Me.lblZoneOperateDay.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneOperateDay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZoneOperateDay, "lblZoneOperateDay")
        Me.lblZoneOperateDay.Name = "lblZoneOperateDay"
        '
        'lblZoneOutputStrobe
        '
        Me.lblZoneOutputStrobe.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneOutputStrobe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZoneOutputStrobe, "lblZoneOutputStrobe")
        Me.lblZoneOutputStrobe.Name = "lblZoneOutputStrobe"
        '
        'lblZoneOutputReset
        '
        Me.lblZoneOutputReset.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneOutputReset.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZoneOutputReset, "lblZoneOutputReset")
        Me.lblZoneOutputReset.Name = "lblZoneOutputReset"
        '
        'lblZoneOperate24Hours
        '
        Me.lblZoneOperate24Hours.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneOperate24Hours.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZoneOperate24Hours, "lblZoneOperate24Hours")
        Me.lblZoneOperate24Hours.Name = "lblZoneOperate24Hours"
        '
        'lblZoneOperateArea1
        '
        Me.lblZoneOperateArea1.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneOperateArea1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZoneOperateArea1, "lblZoneOperateArea1")
        Me.lblZoneOperateArea1.Name = "lblZoneOperateArea1"
        '
        'lblZoneC
        '
        Me.lblZoneC.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZoneC, "lblZoneC")
        Me.lblZoneC.Name = "lblZoneC"
        '
        'lblZoneTwoTrigger
        '
        Me.lblZoneTwoTrigger.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneTwoTrigger.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZoneTwoTrigger, "lblZoneTwoTrigger")
        Me.lblZoneTwoTrigger.Name = "lblZoneTwoTrigger"
        '
        'lblZoneB
        '
        Me.lblZoneB.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZoneB, "lblZoneB")
        Me.lblZoneB.Name = "lblZoneB"
        '
        'lblZoneOperateMonitor
        '
        Me.lblZoneOperateMonitor.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneOperateMonitor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZoneOperateMonitor, "lblZoneOperateMonitor")
        Me.lblZoneOperateMonitor.Name = "lblZoneOperateMonitor"
        '
        'lblZoneOperateArea2
        '
        Me.lblZoneOperateArea2.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneOperateArea2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZoneOperateArea2, "lblZoneOperateArea2")
        Me.lblZoneOperateArea2.Name = "lblZoneOperateArea2"
        '
        'lblZoneEntryDelayType
        '
        Me.lblZoneEntryDelayType.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneEntryDelayType.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZoneEntryDelayType, "lblZoneEntryDelayType")
        Me.lblZoneEntryDelayType.Name = "lblZoneEntryDelayType"
        '
        'lblZoneVibrationSensitivityValue
        '
        Me.lblZoneVibrationSensitivityValue.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneVibrationSensitivityValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZoneVibrationSensitivityValue, "lblZoneVibrationSensitivityValue")
        Me.lblZoneVibrationSensitivityValue.Name = "lblZoneVibrationSensitivityValue"
        '
        'lblZoneType
        '
        Me.lblZoneType.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneType.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZoneType, "lblZoneType")
        Me.lblZoneType.Name = "lblZoneType"
        '
        'lblZone
        '
        Me.lblZone.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZone, "lblZone")
        Me.lblZone.Name = "lblZone"
        '
        'pageD8_D16Zones
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "pageD8_D16Zones"
        Me.pnlHeader.ResumeLayout(False)
        Me.pnlHeaderBuffer.ResumeLayout(False)
        Me.pnlHeaderBuffer.PerformLayout()
        CType(Me.picVibrationSensor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDetectors, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlHeaderBuffer As System.Windows.Forms.Panel
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lblLineNoMemoryWarning As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblLineExpanderZoneFollower As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblLineZoneInputEnable As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblLineExpanderZoneLatch As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblLine01 As System.Windows.Forms.Label
    Friend WithEvents lblZoneD As System.Windows.Forms.Label
    Friend WithEvents lblZoneE As System.Windows.Forms.Label
    Friend WithEvents lblZoneInputEnable As System.Windows.Forms.Label
    Friend WithEvents picVibrationSensor As System.Windows.Forms.PictureBox
    Friend WithEvents picDetectors As System.Windows.Forms.PictureBox
    Friend WithEvents lblZoneTypeNote As System.Windows.Forms.Label
    Friend WithEvents lblZoneLockOut As System.Windows.Forms.Label
    Friend WithEvents lblReport As System.Windows.Forms.Label
    Friend WithEvents lblOutput As System.Windows.Forms.Label
    Friend WithEvents lblOperation As System.Windows.Forms.Label
    Friend WithEvents lblZoneXpandFollower As System.Windows.Forms.Label
    Friend WithEvents lblZoneXpandLatch As System.Windows.Forms.Label
    Friend WithEvents lblZoneNoMemoryWaning As System.Windows.Forms.Label
    Friend WithEvents lblZoneReportAlarm As System.Windows.Forms.Label
    Friend WithEvents lblZoneReportRestore As System.Windows.Forms.Label
    Friend WithEvents lblZoneReportToClient2 As System.Windows.Forms.Label
    Friend WithEvents lblZoneReportMultiple As System.Windows.Forms.Label
    Friend WithEvents lblZoneOutputAuxilary2 As System.Windows.Forms.Label
    Friend WithEvents lblZoneReportSupervisory As System.Windows.Forms.Label
    Friend WithEvents lblZoneOutputAuxilary1 As System.Windows.Forms.Label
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
    Friend WithEvents lblLineZoneArmWithSingleReadAndPushbutton As System.Windows.Forms.Label
    Friend WithEvents lblLineZoneRequestToExitInput As System.Windows.Forms.Label
    Friend WithEvents lblLineZoneKeyswitchArmDisarm As System.Windows.Forms.Label
    Friend WithEvents lblLineZoneKeyswitchMonitorDisarm As System.Windows.Forms.Label
    Friend WithEvents lblZoneKeyswitchArmDisarm As System.Windows.Forms.Label
    Friend WithEvents lblZoneRequestToExitInput As System.Windows.Forms.Label
    Friend WithEvents lblZoneKeyswitchMonitorDisarm As System.Windows.Forms.Label
    Friend WithEvents lblZoneArmWithSingleReadAndPushbutton As System.Windows.Forms.Label
    Friend WithEvents lblZoneF As System.Windows.Forms.Label
End Class
