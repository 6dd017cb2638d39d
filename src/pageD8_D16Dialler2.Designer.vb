<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pageD8_D16Dialler2
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pageD8_D16Dialler2))
        Me.grpReportRestores = New System.Windows.Forms.GroupBox
        Me.chkDiallerMiscRestoreSupervisionFail = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscRestoreRadioBattery = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscRestoreRadioPanic = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscRestoreRadioTamper = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscRestoreMainsFail = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscRestorePanelBattery = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscRestoreInstall = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscRestoreKpadTamper = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscRestoreExitTamper = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscRestorePanelTamper = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscRestoreFire = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscRestorePanic = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscRestoreMedical = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscRestoreDuress = New System.Windows.Forms.CheckBox
        Me.grpReportAlarms = New System.Windows.Forms.GroupBox
        Me.chkDiallerMiscAlarmCBusFail = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscAlarmSupervisionFail = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscAlarmRadioBattery = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscAlarmRadioPanic = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscAlarmRadioTamper = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscAlarmMainsFail = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscAlarmPanelBattery = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscAlarmInstall = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscAlarmKpadTamper = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscAlarmExitTamper = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscAlarmPanelTamper = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscAlarmFire = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscAlarmPanic = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscAlarmMedical = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscAlarmDuress = New System.Windows.Forms.CheckBox
        Me.grpSMSReportRestores = New System.Windows.Forms.GroupBox
        Me.chkDiallerSMSMiscRestoreSupervisionFail = New System.Windows.Forms.CheckBox
        Me.chkDiallerSMSMiscRestoreRadioBattery = New System.Windows.Forms.CheckBox
        Me.chkDiallerSMSMiscRestoreRadioPanic = New System.Windows.Forms.CheckBox
        Me.chkDiallerSMSMiscRestoreRadioTamper = New System.Windows.Forms.CheckBox
        Me.chkDiallerSMSMiscRestoreMainsFail = New System.Windows.Forms.CheckBox
        Me.chkDiallerSMSMiscRestorePanelBattery = New System.Windows.Forms.CheckBox
        Me.chkDiallerSMSMiscRestoreInstall = New System.Windows.Forms.CheckBox
        Me.chkDiallerSMSMiscRestoreKpadTamper = New System.Windows.Forms.CheckBox
        Me.chkDiallerSMSMiscRestoreExitTamper = New System.Windows.Forms.CheckBox
        Me.chkDiallerSMSMiscRestorePanelTamper = New System.Windows.Forms.CheckBox
        Me.chkDiallerSMSMiscRestoreFire = New System.Windows.Forms.CheckBox
        Me.chkDiallerSMSMiscRestorePanic = New System.Windows.Forms.CheckBox
        Me.chkDiallerSMSMiscRestoreMedical = New System.Windows.Forms.CheckBox
        Me.chkDiallerSMSMiscRestoreDuress = New System.Windows.Forms.CheckBox
        Me.grpSMSReportAlarms = New System.Windows.Forms.GroupBox
        Me.chkDiallerSMSMiscAlarmSupervisionFail = New System.Windows.Forms.CheckBox
        Me.chkDiallerSMSMiscAlarmRadioBattery = New System.Windows.Forms.CheckBox
        Me.chkDiallerSMSMiscAlarmRadioPanic = New System.Windows.Forms.CheckBox
        Me.chkDiallerSMSMiscAlarmRadioTamper = New System.Windows.Forms.CheckBox
        Me.chkDiallerSMSMiscAlarmMainsFail = New System.Windows.Forms.CheckBox
        Me.chkDiallerSMSMiscAlarmPanelBattery = New System.Windows.Forms.CheckBox
        Me.chkDiallerSMSMiscAlarmInstall = New System.Windows.Forms.CheckBox
        Me.chkDiallerSMSMiscAlarmKpadTamper = New System.Windows.Forms.CheckBox
        Me.chkDiallerSMSMiscAlarmExitTamper = New System.Windows.Forms.CheckBox
        Me.chkDiallerSMSMiscAlarmPanelTamper = New System.Windows.Forms.CheckBox
        Me.chkDiallerSMSMiscAlarmFire = New System.Windows.Forms.CheckBox
        Me.chkDiallerSMSMiscAlarmPanic = New System.Windows.Forms.CheckBox
        Me.chkDiallerSMSMiscAlarmMedical = New System.Windows.Forms.CheckBox
        Me.chkDiallerSMSMiscAlarmDuress = New System.Windows.Forms.CheckBox
        Me.grpReportRestores.SuspendLayout()
        Me.grpReportAlarms.SuspendLayout()
        Me.grpSMSReportRestores.SuspendLayout()
        Me.grpSMSReportAlarms.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpReportRestores
        '
        Me.grpReportRestores.Controls.Add(Me.chkDiallerMiscRestoreSupervisionFail)
        Me.grpReportRestores.Controls.Add(Me.chkDiallerMiscRestoreRadioBattery)
        Me.grpReportRestores.Controls.Add(Me.chkDiallerMiscRestoreRadioPanic)
        Me.grpReportRestores.Controls.Add(Me.chkDiallerMiscRestoreRadioTamper)
        Me.grpReportRestores.Controls.Add(Me.chkDiallerMiscRestoreMainsFail)
        Me.grpReportRestores.Controls.Add(Me.chkDiallerMiscRestorePanelBattery)
        Me.grpReportRestores.Controls.Add(Me.chkDiallerMiscRestoreInstall)
        Me.grpReportRestores.Controls.Add(Me.chkDiallerMiscRestoreKpadTamper)
        Me.grpReportRestores.Controls.Add(Me.chkDiallerMiscRestoreExitTamper)
        Me.grpReportRestores.Controls.Add(Me.chkDiallerMiscRestorePanelTamper)
        Me.grpReportRestores.Controls.Add(Me.chkDiallerMiscRestoreFire)
        Me.grpReportRestores.Controls.Add(Me.chkDiallerMiscRestorePanic)
        Me.grpReportRestores.Controls.Add(Me.chkDiallerMiscRestoreMedical)
        Me.grpReportRestores.Controls.Add(Me.chkDiallerMiscRestoreDuress)
        resources.ApplyResources(Me.grpReportRestores, "grpReportRestores")
        Me.grpReportRestores.Name = "grpReportRestores"
        Me.grpReportRestores.TabStop = False
        '
        'chkDiallerMiscRestoreSupervisionFail
        '
        resources.ApplyResources(Me.chkDiallerMiscRestoreSupervisionFail, "chkDiallerMiscRestoreSupervisionFail")
        Me.chkDiallerMiscRestoreSupervisionFail.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscRestoreSupervisionFail.Name = "chkDiallerMiscRestoreSupervisionFail"
        Me.chkDiallerMiscRestoreSupervisionFail.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscRestoreRadioBattery
        '
        resources.ApplyResources(Me.chkDiallerMiscRestoreRadioBattery, "chkDiallerMiscRestoreRadioBattery")
        Me.chkDiallerMiscRestoreRadioBattery.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscRestoreRadioBattery.Name = "chkDiallerMiscRestoreRadioBattery"
        Me.chkDiallerMiscRestoreRadioBattery.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscRestoreRadioPanic
        '
        resources.ApplyResources(Me.chkDiallerMiscRestoreRadioPanic, "chkDiallerMiscRestoreRadioPanic")
        Me.chkDiallerMiscRestoreRadioPanic.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscRestoreRadioPanic.Name = "chkDiallerMiscRestoreRadioPanic"
        Me.chkDiallerMiscRestoreRadioPanic.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscRestoreRadioTamper
        '
        resources.ApplyResources(Me.chkDiallerMiscRestoreRadioTamper, "chkDiallerMiscRestoreRadioTamper")
        Me.chkDiallerMiscRestoreRadioTamper.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscRestoreRadioTamper.Name = "chkDiallerMiscRestoreRadioTamper"
        Me.chkDiallerMiscRestoreRadioTamper.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscRestoreMainsFail
        '
        resources.ApplyResources(Me.chkDiallerMiscRestoreMainsFail, "chkDiallerMiscRestoreMainsFail")
        Me.chkDiallerMiscRestoreMainsFail.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscRestoreMainsFail.Name = "chkDiallerMiscRestoreMainsFail"
        Me.chkDiallerMiscRestoreMainsFail.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscRestorePanelBattery
        '
        resources.ApplyResources(Me.chkDiallerMiscRestorePanelBattery, "chkDiallerMiscRestorePanelBattery")
        Me.chkDiallerMiscRestorePanelBattery.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscRestorePanelBattery.Name = "chkDiallerMiscRestorePanelBattery"
        Me.chkDiallerMiscRestorePanelBattery.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscRestoreInstall
        '
        resources.ApplyResources(Me.chkDiallerMiscRestoreInstall, "chkDiallerMiscRestoreInstall")
        Me.chkDiallerMiscRestoreInstall.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscRestoreInstall.Name = "chkDiallerMiscRestoreInstall"
        Me.chkDiallerMiscRestoreInstall.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscRestoreKpadTamper
        '
        resources.ApplyResources(Me.chkDiallerMiscRestoreKpadTamper, "chkDiallerMiscRestoreKpadTamper")
        Me.chkDiallerMiscRestoreKpadTamper.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscRestoreKpadTamper.Name = "chkDiallerMiscRestoreKpadTamper"
        Me.chkDiallerMiscRestoreKpadTamper.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscRestoreExitTamper
        '
        resources.ApplyResources(Me.chkDiallerMiscRestoreExitTamper, "chkDiallerMiscRestoreExitTamper")
        Me.chkDiallerMiscRestoreExitTamper.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscRestoreExitTamper.Name = "chkDiallerMiscRestoreExitTamper"
        Me.chkDiallerMiscRestoreExitTamper.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscRestorePanelTamper
        '
        resources.ApplyResources(Me.chkDiallerMiscRestorePanelTamper, "chkDiallerMiscRestorePanelTamper")
        Me.chkDiallerMiscRestorePanelTamper.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscRestorePanelTamper.Name = "chkDiallerMiscRestorePanelTamper"
        Me.chkDiallerMiscRestorePanelTamper.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscRestoreFire
        '
        resources.ApplyResources(Me.chkDiallerMiscRestoreFire, "chkDiallerMiscRestoreFire")
        Me.chkDiallerMiscRestoreFire.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscRestoreFire.Name = "chkDiallerMiscRestoreFire"
        Me.chkDiallerMiscRestoreFire.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscRestorePanic
        '
        resources.ApplyResources(Me.chkDiallerMiscRestorePanic, "chkDiallerMiscRestorePanic")
        Me.chkDiallerMiscRestorePanic.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscRestorePanic.Name = "chkDiallerMiscRestorePanic"
        Me.chkDiallerMiscRestorePanic.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscRestoreMedical
        '
        resources.ApplyResources(Me.chkDiallerMiscRestoreMedical, "chkDiallerMiscRestoreMedical")
        Me.chkDiallerMiscRestoreMedical.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscRestoreMedical.Name = "chkDiallerMiscRestoreMedical"
        Me.chkDiallerMiscRestoreMedical.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscRestoreDuress
        '
        resources.ApplyResources(Me.chkDiallerMiscRestoreDuress, "chkDiallerMiscRestoreDuress")
        Me.chkDiallerMiscRestoreDuress.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscRestoreDuress.Name = "chkDiallerMiscRestoreDuress"
        Me.chkDiallerMiscRestoreDuress.UseVisualStyleBackColor = False
        '
        'grpReportAlarms
        '
        Me.grpReportAlarms.Controls.Add(Me.chkDiallerMiscAlarmCBusFail)
        Me.grpReportAlarms.Controls.Add(Me.chkDiallerMiscAlarmSupervisionFail)
        Me.grpReportAlarms.Controls.Add(Me.chkDiallerMiscAlarmRadioBattery)
        Me.grpReportAlarms.Controls.Add(Me.chkDiallerMiscAlarmRadioPanic)
        Me.grpReportAlarms.Controls.Add(Me.chkDiallerMiscAlarmRadioTamper)
        Me.grpReportAlarms.Controls.Add(Me.chkDiallerMiscAlarmMainsFail)
        Me.grpReportAlarms.Controls.Add(Me.chkDiallerMiscAlarmPanelBattery)
        Me.grpReportAlarms.Controls.Add(Me.chkDiallerMiscAlarmInstall)
        Me.grpReportAlarms.Controls.Add(Me.chkDiallerMiscAlarmKpadTamper)
        Me.grpReportAlarms.Controls.Add(Me.chkDiallerMiscAlarmExitTamper)
        Me.grpReportAlarms.Controls.Add(Me.chkDiallerMiscAlarmPanelTamper)
        Me.grpReportAlarms.Controls.Add(Me.chkDiallerMiscAlarmFire)
        Me.grpReportAlarms.Controls.Add(Me.chkDiallerMiscAlarmPanic)
        Me.grpReportAlarms.Controls.Add(Me.chkDiallerMiscAlarmMedical)
        Me.grpReportAlarms.Controls.Add(Me.chkDiallerMiscAlarmDuress)
        resources.ApplyResources(Me.grpReportAlarms, "grpReportAlarms")
        Me.grpReportAlarms.Name = "grpReportAlarms"
        Me.grpReportAlarms.TabStop = False
        '
        'chkDiallerMiscAlarmCBusFail
        '
        resources.ApplyResources(Me.chkDiallerMiscAlarmCBusFail, "chkDiallerMiscAlarmCBusFail")
        Me.chkDiallerMiscAlarmCBusFail.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscAlarmCBusFail.Name = "chkDiallerMiscAlarmCBusFail"
        Me.chkDiallerMiscAlarmCBusFail.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscAlarmSupervisionFail
        '
        resources.ApplyResources(Me.chkDiallerMiscAlarmSupervisionFail, "chkDiallerMiscAlarmSupervisionFail")
        Me.chkDiallerMiscAlarmSupervisionFail.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscAlarmSupervisionFail.Name = "chkDiallerMiscAlarmSupervisionFail"
        Me.chkDiallerMiscAlarmSupervisionFail.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscAlarmRadioBattery
        '
        resources.ApplyResources(Me.chkDiallerMiscAlarmRadioBattery, "chkDiallerMiscAlarmRadioBattery")
        Me.chkDiallerMiscAlarmRadioBattery.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscAlarmRadioBattery.Name = "chkDiallerMiscAlarmRadioBattery"
        Me.chkDiallerMiscAlarmRadioBattery.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscAlarmRadioPanic
        '
        resources.ApplyResources(Me.chkDiallerMiscAlarmRadioPanic, "chkDiallerMiscAlarmRadioPanic")
        Me.chkDiallerMiscAlarmRadioPanic.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscAlarmRadioPanic.Name = "chkDiallerMiscAlarmRadioPanic"
        Me.chkDiallerMiscAlarmRadioPanic.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscAlarmRadioTamper
        '
        resources.ApplyResources(Me.chkDiallerMiscAlarmRadioTamper, "chkDiallerMiscAlarmRadioTamper")
        Me.chkDiallerMiscAlarmRadioTamper.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscAlarmRadioTamper.Name = "chkDiallerMiscAlarmRadioTamper"
        Me.chkDiallerMiscAlarmRadioTamper.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscAlarmMainsFail
        '
        resources.ApplyResources(Me.chkDiallerMiscAlarmMainsFail, "chkDiallerMiscAlarmMainsFail")
        Me.chkDiallerMiscAlarmMainsFail.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscAlarmMainsFail.Name = "chkDiallerMiscAlarmMainsFail"
        Me.chkDiallerMiscAlarmMainsFail.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscAlarmPanelBattery
        '
        resources.ApplyResources(Me.chkDiallerMiscAlarmPanelBattery, "chkDiallerMiscAlarmPanelBattery")
        Me.chkDiallerMiscAlarmPanelBattery.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscAlarmPanelBattery.Name = "chkDiallerMiscAlarmPanelBattery"
        Me.chkDiallerMiscAlarmPanelBattery.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscAlarmInstall
        '
        resources.ApplyResources(Me.chkDiallerMiscAlarmInstall, "chkDiallerMiscAlarmInstall")
        Me.chkDiallerMiscAlarmInstall.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscAlarmInstall.Name = "chkDiallerMiscAlarmInstall"
        Me.chkDiallerMiscAlarmInstall.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscAlarmKpadTamper
        '
        resources.ApplyResources(Me.chkDiallerMiscAlarmKpadTamper, "chkDiallerMiscAlarmKpadTamper")
        Me.chkDiallerMiscAlarmKpadTamper.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscAlarmKpadTamper.Name = "chkDiallerMiscAlarmKpadTamper"
        Me.chkDiallerMiscAlarmKpadTamper.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscAlarmExitTamper
        '
        resources.ApplyResources(Me.chkDiallerMiscAlarmExitTamper, "chkDiallerMiscAlarmExitTamper")
        Me.chkDiallerMiscAlarmExitTamper.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscAlarmExitTamper.Name = "chkDiallerMiscAlarmExitTamper"
        Me.chkDiallerMiscAlarmExitTamper.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscAlarmPanelTamper
        '
        resources.ApplyResources(Me.chkDiallerMiscAlarmPanelTamper, "chkDiallerMiscAlarmPanelTamper")
        Me.chkDiallerMiscAlarmPanelTamper.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscAlarmPanelTamper.Name = "chkDiallerMiscAlarmPanelTamper"
        Me.chkDiallerMiscAlarmPanelTamper.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscAlarmFire
        '
        resources.ApplyResources(Me.chkDiallerMiscAlarmFire, "chkDiallerMiscAlarmFire")
        Me.chkDiallerMiscAlarmFire.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscAlarmFire.Name = "chkDiallerMiscAlarmFire"
        Me.chkDiallerMiscAlarmFire.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscAlarmPanic
        '
        resources.ApplyResources(Me.chkDiallerMiscAlarmPanic, "chkDiallerMiscAlarmPanic")
        Me.chkDiallerMiscAlarmPanic.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscAlarmPanic.Name = "chkDiallerMiscAlarmPanic"
        Me.chkDiallerMiscAlarmPanic.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscAlarmMedical
        '
        resources.ApplyResources(Me.chkDiallerMiscAlarmMedical, "chkDiallerMiscAlarmMedical")
        Me.chkDiallerMiscAlarmMedical.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscAlarmMedical.Name = "chkDiallerMiscAlarmMedical"
        Me.chkDiallerMiscAlarmMedical.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscAlarmDuress
        '
        resources.ApplyResources(Me.chkDiallerMiscAlarmDuress, "chkDiallerMiscAlarmDuress")
        Me.chkDiallerMiscAlarmDuress.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscAlarmDuress.Name = "chkDiallerMiscAlarmDuress"
        Me.chkDiallerMiscAlarmDuress.UseVisualStyleBackColor = False
        '
        'grpSMSReportRestores
        '
        Me.grpSMSReportRestores.Controls.Add(Me.chkDiallerSMSMiscRestoreSupervisionFail)
        Me.grpSMSReportRestores.Controls.Add(Me.chkDiallerSMSMiscRestoreRadioBattery)
        Me.grpSMSReportRestores.Controls.Add(Me.chkDiallerSMSMiscRestoreRadioPanic)
        Me.grpSMSReportRestores.Controls.Add(Me.chkDiallerSMSMiscRestoreRadioTamper)
        Me.grpSMSReportRestores.Controls.Add(Me.chkDiallerSMSMiscRestoreMainsFail)
        Me.grpSMSReportRestores.Controls.Add(Me.chkDiallerSMSMiscRestorePanelBattery)
        Me.grpSMSReportRestores.Controls.Add(Me.chkDiallerSMSMiscRestoreInstall)
        Me.grpSMSReportRestores.Controls.Add(Me.chkDiallerSMSMiscRestoreKpadTamper)
        Me.grpSMSReportRestores.Controls.Add(Me.chkDiallerSMSMiscRestoreExitTamper)
        Me.grpSMSReportRestores.Controls.Add(Me.chkDiallerSMSMiscRestorePanelTamper)
        Me.grpSMSReportRestores.Controls.Add(Me.chkDiallerSMSMiscRestoreFire)
        Me.grpSMSReportRestores.Controls.Add(Me.chkDiallerSMSMiscRestorePanic)
        Me.grpSMSReportRestores.Controls.Add(Me.chkDiallerSMSMiscRestoreMedical)
        Me.grpSMSReportRestores.Controls.Add(Me.chkDiallerSMSMiscRestoreDuress)
        resources.ApplyResources(Me.grpSMSReportRestores, "grpSMSReportRestores")
        Me.grpSMSReportRestores.Name = "grpSMSReportRestores"
        Me.grpSMSReportRestores.TabStop = False
        '
        'chkDiallerSMSMiscRestoreSupervisionFail
        '
        resources.ApplyResources(Me.chkDiallerSMSMiscRestoreSupervisionFail, "chkDiallerSMSMiscRestoreSupervisionFail")
        Me.chkDiallerSMSMiscRestoreSupervisionFail.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerSMSMiscRestoreSupervisionFail.Name = "chkDiallerSMSMiscRestoreSupervisionFail"
        Me.chkDiallerSMSMiscRestoreSupervisionFail.UseVisualStyleBackColor = False
        '
        'chkDiallerSMSMiscRestoreRadioBattery
        '
        resources.ApplyResources(Me.chkDiallerSMSMiscRestoreRadioBattery, "chkDiallerSMSMiscRestoreRadioBattery")
        Me.chkDiallerSMSMiscRestoreRadioBattery.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerSMSMiscRestoreRadioBattery.Name = "chkDiallerSMSMiscRestoreRadioBattery"
        Me.chkDiallerSMSMiscRestoreRadioBattery.UseVisualStyleBackColor = False
        '
        'chkDiallerSMSMiscRestoreRadioPanic
        '
        resources.ApplyResources(Me.chkDiallerSMSMiscRestoreRadioPanic, "chkDiallerSMSMiscRestoreRadioPanic")
        Me.chkDiallerSMSMiscRestoreRadioPanic.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerSMSMiscRestoreRadioPanic.Name = "chkDiallerSMSMiscRestoreRadioPanic"
        Me.chkDiallerSMSMiscRestoreRadioPanic.UseVisualStyleBackColor = False
        '
        'chkDiallerSMSMiscRestoreRadioTamper
        '
        resources.ApplyResources(Me.chkDiallerSMSMiscRestoreRadioTamper, "chkDiallerSMSMiscRestoreRadioTamper")
        Me.chkDiallerSMSMiscRestoreRadioTamper.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerSMSMiscRestoreRadioTamper.Name = "chkDiallerSMSMiscRestoreRadioTamper"
        Me.chkDiallerSMSMiscRestoreRadioTamper.UseVisualStyleBackColor = False
        '
        'chkDiallerSMSMiscRestoreMainsFail
        '
        resources.ApplyResources(Me.chkDiallerSMSMiscRestoreMainsFail, "chkDiallerSMSMiscRestoreMainsFail")
        Me.chkDiallerSMSMiscRestoreMainsFail.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerSMSMiscRestoreMainsFail.Name = "chkDiallerSMSMiscRestoreMainsFail"
        Me.chkDiallerSMSMiscRestoreMainsFail.UseVisualStyleBackColor = False
        '
        'chkDiallerSMSMiscRestorePanelBattery
        '
        resources.ApplyResources(Me.chkDiallerSMSMiscRestorePanelBattery, "chkDiallerSMSMiscRestorePanelBattery")
        Me.chkDiallerSMSMiscRestorePanelBattery.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerSMSMiscRestorePanelBattery.Name = "chkDiallerSMSMiscRestorePanelBattery"
        Me.chkDiallerSMSMiscRestorePanelBattery.UseVisualStyleBackColor = False
        '
        'chkDiallerSMSMiscRestoreInstall
        '
        resources.ApplyResources(Me.chkDiallerSMSMiscRestoreInstall, "chkDiallerSMSMiscRestoreInstall")
        Me.chkDiallerSMSMiscRestoreInstall.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerSMSMiscRestoreInstall.Name = "chkDiallerSMSMiscRestoreInstall"
        Me.chkDiallerSMSMiscRestoreInstall.UseVisualStyleBackColor = False
        '
        'chkDiallerSMSMiscRestoreKpadTamper
        '
        resources.ApplyResources(Me.chkDiallerSMSMiscRestoreKpadTamper, "chkDiallerSMSMiscRestoreKpadTamper")
        Me.chkDiallerSMSMiscRestoreKpadTamper.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerSMSMiscRestoreKpadTamper.Name = "chkDiallerSMSMiscRestoreKpadTamper"
        Me.chkDiallerSMSMiscRestoreKpadTamper.UseVisualStyleBackColor = False
        '
        'chkDiallerSMSMiscRestoreExitTamper
        '
        resources.ApplyResources(Me.chkDiallerSMSMiscRestoreExitTamper, "chkDiallerSMSMiscRestoreExitTamper")
        Me.chkDiallerSMSMiscRestoreExitTamper.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerSMSMiscRestoreExitTamper.Name = "chkDiallerSMSMiscRestoreExitTamper"
        Me.chkDiallerSMSMiscRestoreExitTamper.UseVisualStyleBackColor = False
        '
        'chkDiallerSMSMiscRestorePanelTamper
        '
        resources.ApplyResources(Me.chkDiallerSMSMiscRestorePanelTamper, "chkDiallerSMSMiscRestorePanelTamper")
        Me.chkDiallerSMSMiscRestorePanelTamper.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerSMSMiscRestorePanelTamper.Name = "chkDiallerSMSMiscRestorePanelTamper"
        Me.chkDiallerSMSMiscRestorePanelTamper.UseVisualStyleBackColor = False
        '
        'chkDiallerSMSMiscRestoreFire
        '
        resources.ApplyResources(Me.chkDiallerSMSMiscRestoreFire, "chkDiallerSMSMiscRestoreFire")
        Me.chkDiallerSMSMiscRestoreFire.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerSMSMiscRestoreFire.Name = "chkDiallerSMSMiscRestoreFire"
        Me.chkDiallerSMSMiscRestoreFire.UseVisualStyleBackColor = False
        '
        'chkDiallerSMSMiscRestorePanic
        '
        resources.ApplyResources(Me.chkDiallerSMSMiscRestorePanic, "chkDiallerSMSMiscRestorePanic")
        Me.chkDiallerSMSMiscRestorePanic.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerSMSMiscRestorePanic.Name = "chkDiallerSMSMiscRestorePanic"
        Me.chkDiallerSMSMiscRestorePanic.UseVisualStyleBackColor = False
        '
        'chkDiallerSMSMiscRestoreMedical
        '
        resources.ApplyResources(Me.chkDiallerSMSMiscRestoreMedical, "chkDiallerSMSMiscRestoreMedical")
        Me.chkDiallerSMSMiscRestoreMedical.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerSMSMiscRestoreMedical.Name = "chkDiallerSMSMiscRestoreMedical"
        Me.chkDiallerSMSMiscRestoreMedical.UseVisualStyleBackColor = False
        '
        'chkDiallerSMSMiscRestoreDuress
        '
        resources.ApplyResources(Me.chkDiallerSMSMiscRestoreDuress, "chkDiallerSMSMiscRestoreDuress")
        Me.chkDiallerSMSMiscRestoreDuress.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerSMSMiscRestoreDuress.Name = "chkDiallerSMSMiscRestoreDuress"
        Me.chkDiallerSMSMiscRestoreDuress.UseVisualStyleBackColor = False
        '
        'grpSMSReportAlarms
        '
        Me.grpSMSReportAlarms.Controls.Add(Me.chkDiallerSMSMiscAlarmSupervisionFail)
        Me.grpSMSReportAlarms.Controls.Add(Me.chkDiallerSMSMiscAlarmRadioBattery)
        Me.grpSMSReportAlarms.Controls.Add(Me.chkDiallerSMSMiscAlarmRadioPanic)
        Me.grpSMSReportAlarms.Controls.Add(Me.chkDiallerSMSMiscAlarmRadioTamper)
        Me.grpSMSReportAlarms.Controls.Add(Me.chkDiallerSMSMiscAlarmMainsFail)
        Me.grpSMSReportAlarms.Controls.Add(Me.chkDiallerSMSMiscAlarmPanelBattery)
        Me.grpSMSReportAlarms.Controls.Add(Me.chkDiallerSMSMiscAlarmInstall)
        Me.grpSMSReportAlarms.Controls.Add(Me.chkDiallerSMSMiscAlarmKpadTamper)
        Me.grpSMSReportAlarms.Controls.Add(Me.chkDiallerSMSMiscAlarmExitTamper)
        Me.grpSMSReportAlarms.Controls.Add(Me.chkDiallerSMSMiscAlarmPanelTamper)
        Me.grpSMSReportAlarms.Controls.Add(Me.chkDiallerSMSMiscAlarmFire)
        Me.grpSMSReportAlarms.Controls.Add(Me.chkDiallerSMSMiscAlarmPanic)
        Me.grpSMSReportAlarms.Controls.Add(Me.chkDiallerSMSMiscAlarmMedical)
        Me.grpSMSReportAlarms.Controls.Add(Me.chkDiallerSMSMiscAlarmDuress)
        resources.ApplyResources(Me.grpSMSReportAlarms, "grpSMSReportAlarms")
        Me.grpSMSReportAlarms.Name = "grpSMSReportAlarms"
        Me.grpSMSReportAlarms.TabStop = False
        '
        'chkDiallerSMSMiscAlarmSupervisionFail
        '
        resources.ApplyResources(Me.chkDiallerSMSMiscAlarmSupervisionFail, "chkDiallerSMSMiscAlarmSupervisionFail")
        Me.chkDiallerSMSMiscAlarmSupervisionFail.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerSMSMiscAlarmSupervisionFail.Name = "chkDiallerSMSMiscAlarmSupervisionFail"
        Me.chkDiallerSMSMiscAlarmSupervisionFail.UseVisualStyleBackColor = False
        '
        'chkDiallerSMSMiscAlarmRadioBattery
        '
        resources.ApplyResources(Me.chkDiallerSMSMiscAlarmRadioBattery, "chkDiallerSMSMiscAlarmRadioBattery")
        Me.chkDiallerSMSMiscAlarmRadioBattery.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerSMSMiscAlarmRadioBattery.Name = "chkDiallerSMSMiscAlarmRadioBattery"
        Me.chkDiallerSMSMiscAlarmRadioBattery.UseVisualStyleBackColor = False
        '
        'chkDiallerSMSMiscAlarmRadioPanic
        '
        resources.ApplyResources(Me.chkDiallerSMSMiscAlarmRadioPanic, "chkDiallerSMSMiscAlarmRadioPanic")
        Me.chkDiallerSMSMiscAlarmRadioPanic.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerSMSMiscAlarmRadioPanic.Name = "chkDiallerSMSMiscAlarmRadioPanic"
        Me.chkDiallerSMSMiscAlarmRadioPanic.UseVisualStyleBackColor = False
        '
        'chkDiallerSMSMiscAlarmRadioTamper
        '
        resources.ApplyResources(Me.chkDiallerSMSMiscAlarmRadioTamper, "chkDiallerSMSMiscAlarmRadioTamper")
        Me.chkDiallerSMSMiscAlarmRadioTamper.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerSMSMiscAlarmRadioTamper.Name = "chkDiallerSMSMiscAlarmRadioTamper"
        Me.chkDiallerSMSMiscAlarmRadioTamper.UseVisualStyleBackColor = False
        '
        'chkDiallerSMSMiscAlarmMainsFail
        '
        resources.ApplyResources(Me.chkDiallerSMSMiscAlarmMainsFail, "chkDiallerSMSMiscAlarmMainsFail")
        Me.chkDiallerSMSMiscAlarmMainsFail.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerSMSMiscAlarmMainsFail.Name = "chkDiallerSMSMiscAlarmMainsFail"
        Me.chkDiallerSMSMiscAlarmMainsFail.UseVisualStyleBackColor = False
        '
        'chkDiallerSMSMiscAlarmPanelBattery
        '
        resources.ApplyResources(Me.chkDiallerSMSMiscAlarmPanelBattery, "chkDiallerSMSMiscAlarmPanelBattery")
        Me.chkDiallerSMSMiscAlarmPanelBattery.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerSMSMiscAlarmPanelBattery.Name = "chkDiallerSMSMiscAlarmPanelBattery"
        Me.chkDiallerSMSMiscAlarmPanelBattery.UseVisualStyleBackColor = False
        '
        'chkDiallerSMSMiscAlarmInstall
        '
        resources.ApplyResources(Me.chkDiallerSMSMiscAlarmInstall, "chkDiallerSMSMiscAlarmInstall")
        Me.chkDiallerSMSMiscAlarmInstall.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerSMSMiscAlarmInstall.Name = "chkDiallerSMSMiscAlarmInstall"
        Me.chkDiallerSMSMiscAlarmInstall.UseVisualStyleBackColor = False
        '
        'chkDiallerSMSMiscAlarmKpadTamper
        '
        resources.ApplyResources(Me.chkDiallerSMSMiscAlarmKpadTamper, "chkDiallerSMSMiscAlarmKpadTamper")
        Me.chkDiallerSMSMiscAlarmKpadTamper.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerSMSMiscAlarmKpadTamper.Name = "chkDiallerSMSMiscAlarmKpadTamper"
        Me.chkDiallerSMSMiscAlarmKpadTamper.UseVisualStyleBackColor = False
        '
        'chkDiallerSMSMiscAlarmExitTamper
        '
        resources.ApplyResources(Me.chkDiallerSMSMiscAlarmExitTamper, "chkDiallerSMSMiscAlarmExitTamper")
        Me.chkDiallerSMSMiscAlarmExitTamper.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerSMSMiscAlarmExitTamper.Name = "chkDiallerSMSMiscAlarmExitTamper"
        Me.chkDiallerSMSMiscAlarmExitTamper.UseVisualStyleBackColor = False
        '
        'chkDiallerSMSMiscAlarmPanelTamper
        '
        resources.ApplyResources(Me.chkDiallerSMSMiscAlarmPanelTamper, "chkDiallerSMSMiscAlarmPanelTamper")
        Me.chkDiallerSMSMiscAlarmPanelTamper.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerSMSMiscAlarmPanelTamper.Name = "chkDiallerSMSMiscAlarmPanelTamper"
        Me.chkDiallerSMSMiscAlarmPanelTamper.UseVisualStyleBackColor = False
        '
        'chkDiallerSMSMiscAlarmFire
        '
        resources.ApplyResources(Me.chkDiallerSMSMiscAlarmFire, "chkDiallerSMSMiscAlarmFire")
        Me.chkDiallerSMSMiscAlarmFire.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerSMSMiscAlarmFire.Name = "chkDiallerSMSMiscAlarmFire"
        Me.chkDiallerSMSMiscAlarmFire.UseVisualStyleBackColor = False
        '
        'chkDiallerSMSMiscAlarmPanic
        '
        resources.ApplyResources(Me.chkDiallerSMSMiscAlarmPanic, "chkDiallerSMSMiscAlarmPanic")
        Me.chkDiallerSMSMiscAlarmPanic.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerSMSMiscAlarmPanic.Name = "chkDiallerSMSMiscAlarmPanic"
        Me.chkDiallerSMSMiscAlarmPanic.UseVisualStyleBackColor = False
        '
        'chkDiallerSMSMiscAlarmMedical
        '
        resources.ApplyResources(Me.chkDiallerSMSMiscAlarmMedical, "chkDiallerSMSMiscAlarmMedical")
        Me.chkDiallerSMSMiscAlarmMedical.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerSMSMiscAlarmMedical.Name = "chkDiallerSMSMiscAlarmMedical"
        Me.chkDiallerSMSMiscAlarmMedical.UseVisualStyleBackColor = False
        '
        'chkDiallerSMSMiscAlarmDuress
        '
        resources.ApplyResources(Me.chkDiallerSMSMiscAlarmDuress, "chkDiallerSMSMiscAlarmDuress")
        Me.chkDiallerSMSMiscAlarmDuress.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerSMSMiscAlarmDuress.Name = "chkDiallerSMSMiscAlarmDuress"
        Me.chkDiallerSMSMiscAlarmDuress.UseVisualStyleBackColor = False
        '
        'pageD8_D16Dialler2
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.grpSMSReportRestores)
        Me.Controls.Add(Me.grpSMSReportAlarms)
        Me.Controls.Add(Me.grpReportRestores)
        Me.Controls.Add(Me.grpReportAlarms)
        Me.Name = "pageD8_D16Dialler2"
        Me.grpReportRestores.ResumeLayout(False)
        Me.grpReportRestores.PerformLayout()
        Me.grpReportAlarms.ResumeLayout(False)
        Me.grpReportAlarms.PerformLayout()
        Me.grpSMSReportRestores.ResumeLayout(False)
        Me.grpSMSReportRestores.PerformLayout()
        Me.grpSMSReportAlarms.ResumeLayout(False)
        Me.grpSMSReportAlarms.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpReportRestores As System.Windows.Forms.GroupBox
    Friend WithEvents chkDiallerMiscRestoreSupervisionFail As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerMiscRestoreRadioBattery As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerMiscRestoreRadioPanic As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerMiscRestoreRadioTamper As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerMiscRestoreMainsFail As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerMiscRestorePanelBattery As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerMiscRestoreInstall As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerMiscRestoreKpadTamper As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerMiscRestoreExitTamper As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerMiscRestorePanelTamper As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerMiscRestoreFire As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerMiscRestorePanic As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerMiscRestoreMedical As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerMiscRestoreDuress As System.Windows.Forms.CheckBox
    Friend WithEvents grpReportAlarms As System.Windows.Forms.GroupBox
    Friend WithEvents chkDiallerMiscAlarmSupervisionFail As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerMiscAlarmRadioBattery As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerMiscAlarmRadioPanic As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerMiscAlarmRadioTamper As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerMiscAlarmMainsFail As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerMiscAlarmPanelBattery As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerMiscAlarmInstall As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerMiscAlarmKpadTamper As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerMiscAlarmExitTamper As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerMiscAlarmPanelTamper As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerMiscAlarmFire As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerMiscAlarmPanic As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerMiscAlarmMedical As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerMiscAlarmDuress As System.Windows.Forms.CheckBox
    Friend WithEvents grpSMSReportRestores As System.Windows.Forms.GroupBox
    Friend WithEvents chkDiallerSMSMiscRestoreSupervisionFail As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerSMSMiscRestoreRadioBattery As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerSMSMiscRestoreRadioPanic As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerSMSMiscRestoreRadioTamper As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerSMSMiscRestoreMainsFail As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerSMSMiscRestorePanelBattery As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerSMSMiscRestoreInstall As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerSMSMiscRestoreKpadTamper As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerSMSMiscRestoreExitTamper As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerSMSMiscRestorePanelTamper As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerSMSMiscRestoreFire As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerSMSMiscRestorePanic As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerSMSMiscRestoreMedical As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerSMSMiscRestoreDuress As System.Windows.Forms.CheckBox
    Friend WithEvents grpSMSReportAlarms As System.Windows.Forms.GroupBox
    Friend WithEvents chkDiallerSMSMiscAlarmSupervisionFail As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerSMSMiscAlarmRadioBattery As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerSMSMiscAlarmRadioPanic As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerSMSMiscAlarmRadioTamper As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerSMSMiscAlarmMainsFail As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerSMSMiscAlarmPanelBattery As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerSMSMiscAlarmInstall As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerSMSMiscAlarmKpadTamper As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerSMSMiscAlarmExitTamper As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerSMSMiscAlarmPanelTamper As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerSMSMiscAlarmFire As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerSMSMiscAlarmPanic As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerSMSMiscAlarmMedical As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerSMSMiscAlarmDuress As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerMiscAlarmCBusFail As System.Windows.Forms.CheckBox
End Class
