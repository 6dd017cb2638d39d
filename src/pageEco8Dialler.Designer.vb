<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pageEco8Dialler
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

    Friend WithEvents grpRemoteAccess As System.Windows.Forms.GroupBox
    Friend WithEvents chkDiallerEnableRemoteCallBack As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerEnableRemoteEventReporting As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerEnableRemoteUDload As System.Windows.Forms.CheckBox
    Friend WithEvents grpReportRestores As System.Windows.Forms.GroupBox
    Friend WithEvents chkDiallerMiscRestoreSupervisionFail As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerMiscRestoreRadioBattery As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerMiscRestoreRadioPanic As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerMiscRestoreRadioTamper As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerMiscRestoreMainsFail As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerMiscRestorePanelBattery As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerMiscRestoreInstall As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerMiscRestoreKpadTamper As System.Windows.Forms.CheckBox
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
    Friend WithEvents chkDiallerMiscAlarmPanelTamper As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerMiscAlarmFire As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerMiscAlarmPanic As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerMiscAlarmMedical As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerMiscAlarmDuress As System.Windows.Forms.CheckBox
    Friend WithEvents grpTestCalls As System.Windows.Forms.GroupBox
    Friend WithEvents txtDiallerTimeBeforeNextTestCall As System.Windows.Forms.TextBox
    Friend WithEvents lblDiallerTestCallInterval As System.Windows.Forms.Label
    Friend WithEvents txtDiallerTestCallInterval As System.Windows.Forms.TextBox
    Friend WithEvents chkDiallerTestCallEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents lblDiallerTimeBeforeNextTestCall As System.Windows.Forms.Label
    Friend WithEvents chkDiallerReportArea1OpenClose As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerReportArea2OpenClose As System.Windows.Forms.CheckBox
    Friend WithEvents txtDiallerRequiredRings As System.Windows.Forms.TextBox
    Friend WithEvents lblDiallerRequiredRings As System.Windows.Forms.Label
    Friend WithEvents chkDiallerTestReportClock As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerEnableLineFaultMonitor As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerEnableSwingerShutdown As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerListenIn As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerReportDelayedMainsFail As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerReportAutoExclude As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerReportManualExclude As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerReportForcedOpening As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerDial4Attempts As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerDialWithDialTone As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerDialAlternativeNumber As System.Windows.Forms.CheckBox
    Friend WithEvents cboDiallerReportingFormat As System.Windows.Forms.ComboBox
    Friend WithEvents cboDiallerDiallingMethod As System.Windows.Forms.ComboBox
    Friend WithEvents cboDiallerZoneRestoral As System.Windows.Forms.ComboBox
    Friend WithEvents lblDiallerReportingFormat As System.Windows.Forms.Label
    Friend WithEvents lblDiallerDiallingMethod As System.Windows.Forms.Label
    Friend WithEvents lblDiallerZoneRestoral As System.Windows.Forms.Label
    Friend WithEvents txtDiallerCallBackPhoneNo As System.Windows.Forms.TextBox
    Friend WithEvents txtDiallerSecondaryPhoneNo As System.Windows.Forms.TextBox
    Friend WithEvents txtDiallerPrimaryPhoneNo As System.Windows.Forms.TextBox
    Friend WithEvents lblDiallerCallBackPhoneNo As System.Windows.Forms.Label
    Friend WithEvents lblDiallerSecondaryPhoneNo As System.Windows.Forms.Label
    Friend WithEvents lblDiallerPrimaryPhoneNo As System.Windows.Forms.Label
    Friend WithEvents chkDiallerMiscAlarmExternalTamper As System.Windows.Forms.CheckBox
    Friend WithEvents txtDiallerClientAccountNumber As System.Windows.Forms.TextBox
    Friend WithEvents lblDiallerClientAccountNumber As System.Windows.Forms.Label
    Friend WithEvents chkDiallerMiscRestoreExternalTamper As System.Windows.Forms.CheckBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grpRemoteAccess = New System.Windows.Forms.GroupBox
        Me.chkDiallerEnableRemoteCallBack = New System.Windows.Forms.CheckBox
        Me.chkDiallerEnableRemoteEventReporting = New System.Windows.Forms.CheckBox
        Me.chkDiallerEnableRemoteUDload = New System.Windows.Forms.CheckBox
        Me.grpReportRestores = New System.Windows.Forms.GroupBox
        Me.chkDiallerMiscRestoreSupervisionFail = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscRestoreRadioBattery = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscRestoreRadioPanic = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscRestoreRadioTamper = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscRestoreMainsFail = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscRestorePanelBattery = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscRestoreInstall = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscRestoreKpadTamper = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscRestoreExternalTamper = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscRestorePanelTamper = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscRestoreFire = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscRestorePanic = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscRestoreMedical = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscRestoreDuress = New System.Windows.Forms.CheckBox
        Me.grpReportAlarms = New System.Windows.Forms.GroupBox
        Me.chkDiallerMiscAlarmSupervisionFail = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscAlarmRadioBattery = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscAlarmRadioPanic = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscAlarmRadioTamper = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscAlarmMainsFail = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscAlarmPanelBattery = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscAlarmInstall = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscAlarmKpadTamper = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscAlarmExternalTamper = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscAlarmPanelTamper = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscAlarmFire = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscAlarmPanic = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscAlarmMedical = New System.Windows.Forms.CheckBox
        Me.chkDiallerMiscAlarmDuress = New System.Windows.Forms.CheckBox
        Me.grpTestCalls = New System.Windows.Forms.GroupBox
        Me.txtDiallerTimeBeforeNextTestCall = New System.Windows.Forms.TextBox
        Me.lblDiallerTestCallInterval = New System.Windows.Forms.Label
        Me.txtDiallerTestCallInterval = New System.Windows.Forms.TextBox
        Me.lblDiallerTimeBeforeNextTestCall = New System.Windows.Forms.Label
        Me.chkDiallerTestCallEnabled = New System.Windows.Forms.CheckBox
        Me.chkDiallerReportArea1OpenClose = New System.Windows.Forms.CheckBox
        Me.chkDiallerReportArea2OpenClose = New System.Windows.Forms.CheckBox
        Me.txtDiallerRequiredRings = New System.Windows.Forms.TextBox
        Me.lblDiallerRequiredRings = New System.Windows.Forms.Label
        Me.chkDiallerTestReportClock = New System.Windows.Forms.CheckBox
        Me.chkDiallerEnableLineFaultMonitor = New System.Windows.Forms.CheckBox
        Me.chkDiallerEnableSwingerShutdown = New System.Windows.Forms.CheckBox
        Me.chkDiallerListenIn = New System.Windows.Forms.CheckBox
        Me.chkDiallerReportDelayedMainsFail = New System.Windows.Forms.CheckBox
        Me.chkDiallerReportAutoExclude = New System.Windows.Forms.CheckBox
        Me.chkDiallerReportManualExclude = New System.Windows.Forms.CheckBox
        Me.chkDiallerReportForcedOpening = New System.Windows.Forms.CheckBox
        Me.chkDiallerDial4Attempts = New System.Windows.Forms.CheckBox
        Me.chkDiallerDialWithDialTone = New System.Windows.Forms.CheckBox
        Me.chkDiallerDialAlternativeNumber = New System.Windows.Forms.CheckBox
        Me.cboDiallerReportingFormat = New System.Windows.Forms.ComboBox
        Me.cboDiallerDiallingMethod = New System.Windows.Forms.ComboBox
        Me.cboDiallerZoneRestoral = New System.Windows.Forms.ComboBox
        Me.lblDiallerReportingFormat = New System.Windows.Forms.Label
        Me.lblDiallerDiallingMethod = New System.Windows.Forms.Label
        Me.lblDiallerZoneRestoral = New System.Windows.Forms.Label
        Me.txtDiallerClientAccountNumber = New System.Windows.Forms.TextBox
        Me.txtDiallerCallBackPhoneNo = New System.Windows.Forms.TextBox
        Me.txtDiallerSecondaryPhoneNo = New System.Windows.Forms.TextBox
        Me.txtDiallerPrimaryPhoneNo = New System.Windows.Forms.TextBox
        Me.lblDiallerClientAccountNumber = New System.Windows.Forms.Label
        Me.lblDiallerCallBackPhoneNo = New System.Windows.Forms.Label
        Me.lblDiallerSecondaryPhoneNo = New System.Windows.Forms.Label
        Me.lblDiallerPrimaryPhoneNo = New System.Windows.Forms.Label
        Me.grpRemoteAccess.SuspendLayout()
        Me.grpReportRestores.SuspendLayout()
        Me.grpReportAlarms.SuspendLayout()
        Me.grpTestCalls.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpRemoteAccess
        '
        Me.grpRemoteAccess.Controls.Add(Me.chkDiallerEnableRemoteCallBack)
        Me.grpRemoteAccess.Controls.Add(Me.chkDiallerEnableRemoteEventReporting)
        Me.grpRemoteAccess.Controls.Add(Me.chkDiallerEnableRemoteUDload)
        Me.grpRemoteAccess.Location = New System.Drawing.Point(578, 248)
        Me.grpRemoteAccess.Name = "grpRemoteAccess"
        Me.grpRemoteAccess.Size = New System.Drawing.Size(214, 80)
        Me.grpRemoteAccess.TabIndex = 25
        Me.grpRemoteAccess.TabStop = False
        Me.grpRemoteAccess.Text = "P90E: Remote Access"
        '
        'chkDiallerEnableRemoteCallBack
        '
        Me.chkDiallerEnableRemoteCallBack.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerEnableRemoteCallBack.Location = New System.Drawing.Point(8, 60)
        Me.chkDiallerEnableRemoteCallBack.Name = "chkDiallerEnableRemoteCallBack"
        Me.chkDiallerEnableRemoteCallBack.Size = New System.Drawing.Size(200, 16)
        Me.chkDiallerEnableRemoteCallBack.TabIndex = 7
        Me.chkDiallerEnableRemoteCallBack.Text = "P90E8E: Call Back"
        Me.chkDiallerEnableRemoteCallBack.UseVisualStyleBackColor = False
        '
        'chkDiallerEnableRemoteEventReporting
        '
        Me.chkDiallerEnableRemoteEventReporting.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerEnableRemoteEventReporting.Location = New System.Drawing.Point(8, 40)
        Me.chkDiallerEnableRemoteEventReporting.Name = "chkDiallerEnableRemoteEventReporting"
        Me.chkDiallerEnableRemoteEventReporting.Size = New System.Drawing.Size(200, 16)
        Me.chkDiallerEnableRemoteEventReporting.TabIndex = 6
        Me.chkDiallerEnableRemoteEventReporting.Text = "P90E7E: Event Reporting"
        Me.chkDiallerEnableRemoteEventReporting.UseVisualStyleBackColor = False
        '
        'chkDiallerEnableRemoteUDload
        '
        Me.chkDiallerEnableRemoteUDload.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerEnableRemoteUDload.Location = New System.Drawing.Point(8, 20)
        Me.chkDiallerEnableRemoteUDload.Name = "chkDiallerEnableRemoteUDload"
        Me.chkDiallerEnableRemoteUDload.Size = New System.Drawing.Size(200, 16)
        Me.chkDiallerEnableRemoteUDload.TabIndex = 0
        Me.chkDiallerEnableRemoteUDload.Text = "P90E1E: Program Up/Download"
        Me.chkDiallerEnableRemoteUDload.UseVisualStyleBackColor = False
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
        Me.grpReportRestores.Controls.Add(Me.chkDiallerMiscRestoreExternalTamper)
        Me.grpReportRestores.Controls.Add(Me.chkDiallerMiscRestorePanelTamper)
        Me.grpReportRestores.Controls.Add(Me.chkDiallerMiscRestoreFire)
        Me.grpReportRestores.Controls.Add(Me.chkDiallerMiscRestorePanic)
        Me.grpReportRestores.Controls.Add(Me.chkDiallerMiscRestoreMedical)
        Me.grpReportRestores.Controls.Add(Me.chkDiallerMiscRestoreDuress)
        Me.grpReportRestores.Location = New System.Drawing.Point(188, 128)
        Me.grpReportRestores.Name = "grpReportRestores"
        Me.grpReportRestores.Size = New System.Drawing.Size(170, 310)
        Me.grpReportRestores.TabIndex = 23
        Me.grpReportRestores.TabStop = False
        Me.grpReportRestores.Text = "P77E/P93E Report Restores"
        '
        'chkDiallerMiscRestoreSupervisionFail
        '
        Me.chkDiallerMiscRestoreSupervisionFail.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscRestoreSupervisionFail.Location = New System.Drawing.Point(5, 240)
        Me.chkDiallerMiscRestoreSupervisionFail.Name = "chkDiallerMiscRestoreSupervisionFail"
        Me.chkDiallerMiscRestoreSupervisionFail.Size = New System.Drawing.Size(158, 16)
        Me.chkDiallerMiscRestoreSupervisionFail.TabIndex = 11
        Me.chkDiallerMiscRestoreSupervisionFail.Text = "P92E4E: Supervision Fail"
        Me.chkDiallerMiscRestoreSupervisionFail.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscRestoreRadioBattery
        '
        Me.chkDiallerMiscRestoreRadioBattery.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscRestoreRadioBattery.Location = New System.Drawing.Point(5, 220)
        Me.chkDiallerMiscRestoreRadioBattery.Name = "chkDiallerMiscRestoreRadioBattery"
        Me.chkDiallerMiscRestoreRadioBattery.Size = New System.Drawing.Size(158, 16)
        Me.chkDiallerMiscRestoreRadioBattery.TabIndex = 10
        Me.chkDiallerMiscRestoreRadioBattery.Text = "P92E3E: Radio Battery"
        Me.chkDiallerMiscRestoreRadioBattery.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscRestoreRadioPanic
        '
        Me.chkDiallerMiscRestoreRadioPanic.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscRestoreRadioPanic.Location = New System.Drawing.Point(5, 200)
        Me.chkDiallerMiscRestoreRadioPanic.Name = "chkDiallerMiscRestoreRadioPanic"
        Me.chkDiallerMiscRestoreRadioPanic.Size = New System.Drawing.Size(158, 16)
        Me.chkDiallerMiscRestoreRadioPanic.TabIndex = 9
        Me.chkDiallerMiscRestoreRadioPanic.Text = "P92E2E: Radio Panic"
        Me.chkDiallerMiscRestoreRadioPanic.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscRestoreRadioTamper
        '
        Me.chkDiallerMiscRestoreRadioTamper.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscRestoreRadioTamper.Location = New System.Drawing.Point(5, 180)
        Me.chkDiallerMiscRestoreRadioTamper.Name = "chkDiallerMiscRestoreRadioTamper"
        Me.chkDiallerMiscRestoreRadioTamper.Size = New System.Drawing.Size(158, 16)
        Me.chkDiallerMiscRestoreRadioTamper.TabIndex = 8
        Me.chkDiallerMiscRestoreRadioTamper.Text = "P92E1E: RadioTamper"
        Me.chkDiallerMiscRestoreRadioTamper.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscRestoreMainsFail
        '
        Me.chkDiallerMiscRestoreMainsFail.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscRestoreMainsFail.Location = New System.Drawing.Point(5, 280)
        Me.chkDiallerMiscRestoreMainsFail.Name = "chkDiallerMiscRestoreMainsFail"
        Me.chkDiallerMiscRestoreMainsFail.Size = New System.Drawing.Size(158, 16)
        Me.chkDiallerMiscRestoreMainsFail.TabIndex = 13
        Me.chkDiallerMiscRestoreMainsFail.Text = "P92E6E: Mains Fail"
        Me.chkDiallerMiscRestoreMainsFail.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscRestorePanelBattery
        '
        Me.chkDiallerMiscRestorePanelBattery.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscRestorePanelBattery.Location = New System.Drawing.Point(5, 260)
        Me.chkDiallerMiscRestorePanelBattery.Name = "chkDiallerMiscRestorePanelBattery"
        Me.chkDiallerMiscRestorePanelBattery.Size = New System.Drawing.Size(158, 16)
        Me.chkDiallerMiscRestorePanelBattery.TabIndex = 12
        Me.chkDiallerMiscRestorePanelBattery.Text = "P92E5E: Panel Battery"
        Me.chkDiallerMiscRestorePanelBattery.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscRestoreInstall
        '
        Me.chkDiallerMiscRestoreInstall.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscRestoreInstall.Location = New System.Drawing.Point(5, 160)
        Me.chkDiallerMiscRestoreInstall.Name = "chkDiallerMiscRestoreInstall"
        Me.chkDiallerMiscRestoreInstall.Size = New System.Drawing.Size(158, 16)
        Me.chkDiallerMiscRestoreInstall.TabIndex = 7
        Me.chkDiallerMiscRestoreInstall.Text = "P77E8E: Install Program"
        Me.chkDiallerMiscRestoreInstall.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscRestoreKpadTamper
        '
        Me.chkDiallerMiscRestoreKpadTamper.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscRestoreKpadTamper.Location = New System.Drawing.Point(5, 140)
        Me.chkDiallerMiscRestoreKpadTamper.Name = "chkDiallerMiscRestoreKpadTamper"
        Me.chkDiallerMiscRestoreKpadTamper.Size = New System.Drawing.Size(158, 16)
        Me.chkDiallerMiscRestoreKpadTamper.TabIndex = 6
        Me.chkDiallerMiscRestoreKpadTamper.Text = "P77E7E: Keypad Tamper"
        Me.chkDiallerMiscRestoreKpadTamper.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscRestoreExternalTamper
        '
        Me.chkDiallerMiscRestoreExternalTamper.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscRestoreExternalTamper.Location = New System.Drawing.Point(5, 120)
        Me.chkDiallerMiscRestoreExternalTamper.Name = "chkDiallerMiscRestoreExternalTamper"
        Me.chkDiallerMiscRestoreExternalTamper.Size = New System.Drawing.Size(158, 16)
        Me.chkDiallerMiscRestoreExternalTamper.TabIndex = 5
        Me.chkDiallerMiscRestoreExternalTamper.Text = "P77E6E: External Tamper"
        Me.chkDiallerMiscRestoreExternalTamper.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscRestorePanelTamper
        '
        Me.chkDiallerMiscRestorePanelTamper.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscRestorePanelTamper.Location = New System.Drawing.Point(5, 100)
        Me.chkDiallerMiscRestorePanelTamper.Name = "chkDiallerMiscRestorePanelTamper"
        Me.chkDiallerMiscRestorePanelTamper.Size = New System.Drawing.Size(158, 16)
        Me.chkDiallerMiscRestorePanelTamper.TabIndex = 4
        Me.chkDiallerMiscRestorePanelTamper.Text = "P77E5E: Panel Tamper"
        Me.chkDiallerMiscRestorePanelTamper.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscRestoreFire
        '
        Me.chkDiallerMiscRestoreFire.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscRestoreFire.Location = New System.Drawing.Point(5, 80)
        Me.chkDiallerMiscRestoreFire.Name = "chkDiallerMiscRestoreFire"
        Me.chkDiallerMiscRestoreFire.Size = New System.Drawing.Size(158, 16)
        Me.chkDiallerMiscRestoreFire.TabIndex = 3
        Me.chkDiallerMiscRestoreFire.Text = "P77E4E: Fire"
        Me.chkDiallerMiscRestoreFire.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscRestorePanic
        '
        Me.chkDiallerMiscRestorePanic.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscRestorePanic.Location = New System.Drawing.Point(5, 60)
        Me.chkDiallerMiscRestorePanic.Name = "chkDiallerMiscRestorePanic"
        Me.chkDiallerMiscRestorePanic.Size = New System.Drawing.Size(158, 16)
        Me.chkDiallerMiscRestorePanic.TabIndex = 2
        Me.chkDiallerMiscRestorePanic.Text = "P77E3E: Panic "
        Me.chkDiallerMiscRestorePanic.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscRestoreMedical
        '
        Me.chkDiallerMiscRestoreMedical.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscRestoreMedical.Location = New System.Drawing.Point(5, 40)
        Me.chkDiallerMiscRestoreMedical.Name = "chkDiallerMiscRestoreMedical"
        Me.chkDiallerMiscRestoreMedical.Size = New System.Drawing.Size(158, 16)
        Me.chkDiallerMiscRestoreMedical.TabIndex = 1
        Me.chkDiallerMiscRestoreMedical.Text = "P77E2E: Medical "
        Me.chkDiallerMiscRestoreMedical.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscRestoreDuress
        '
        Me.chkDiallerMiscRestoreDuress.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscRestoreDuress.Location = New System.Drawing.Point(5, 20)
        Me.chkDiallerMiscRestoreDuress.Name = "chkDiallerMiscRestoreDuress"
        Me.chkDiallerMiscRestoreDuress.Size = New System.Drawing.Size(158, 16)
        Me.chkDiallerMiscRestoreDuress.TabIndex = 0
        Me.chkDiallerMiscRestoreDuress.Text = "P77E1E: Duress"
        Me.chkDiallerMiscRestoreDuress.UseVisualStyleBackColor = False
        '
        'grpReportAlarms
        '
        Me.grpReportAlarms.Controls.Add(Me.chkDiallerMiscAlarmSupervisionFail)
        Me.grpReportAlarms.Controls.Add(Me.chkDiallerMiscAlarmRadioBattery)
        Me.grpReportAlarms.Controls.Add(Me.chkDiallerMiscAlarmRadioPanic)
        Me.grpReportAlarms.Controls.Add(Me.chkDiallerMiscAlarmRadioTamper)
        Me.grpReportAlarms.Controls.Add(Me.chkDiallerMiscAlarmMainsFail)
        Me.grpReportAlarms.Controls.Add(Me.chkDiallerMiscAlarmPanelBattery)
        Me.grpReportAlarms.Controls.Add(Me.chkDiallerMiscAlarmInstall)
        Me.grpReportAlarms.Controls.Add(Me.chkDiallerMiscAlarmKpadTamper)
        Me.grpReportAlarms.Controls.Add(Me.chkDiallerMiscAlarmExternalTamper)
        Me.grpReportAlarms.Controls.Add(Me.chkDiallerMiscAlarmPanelTamper)
        Me.grpReportAlarms.Controls.Add(Me.chkDiallerMiscAlarmFire)
        Me.grpReportAlarms.Controls.Add(Me.chkDiallerMiscAlarmPanic)
        Me.grpReportAlarms.Controls.Add(Me.chkDiallerMiscAlarmMedical)
        Me.grpReportAlarms.Controls.Add(Me.chkDiallerMiscAlarmDuress)
        Me.grpReportAlarms.Location = New System.Drawing.Point(16, 128)
        Me.grpReportAlarms.Name = "grpReportAlarms"
        Me.grpReportAlarms.Size = New System.Drawing.Size(170, 310)
        Me.grpReportAlarms.TabIndex = 22
        Me.grpReportAlarms.TabStop = False
        Me.grpReportAlarms.Text = "P75E/P92E Report Alarms"
        '
        'chkDiallerMiscAlarmSupervisionFail
        '
        Me.chkDiallerMiscAlarmSupervisionFail.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscAlarmSupervisionFail.Location = New System.Drawing.Point(5, 240)
        Me.chkDiallerMiscAlarmSupervisionFail.Name = "chkDiallerMiscAlarmSupervisionFail"
        Me.chkDiallerMiscAlarmSupervisionFail.Size = New System.Drawing.Size(158, 16)
        Me.chkDiallerMiscAlarmSupervisionFail.TabIndex = 11
        Me.chkDiallerMiscAlarmSupervisionFail.Text = "P92E4E: Supervision Fail"
        Me.chkDiallerMiscAlarmSupervisionFail.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscAlarmRadioBattery
        '
        Me.chkDiallerMiscAlarmRadioBattery.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscAlarmRadioBattery.Location = New System.Drawing.Point(5, 220)
        Me.chkDiallerMiscAlarmRadioBattery.Name = "chkDiallerMiscAlarmRadioBattery"
        Me.chkDiallerMiscAlarmRadioBattery.Size = New System.Drawing.Size(158, 16)
        Me.chkDiallerMiscAlarmRadioBattery.TabIndex = 10
        Me.chkDiallerMiscAlarmRadioBattery.Text = "P92E3E: Radio Battery"
        Me.chkDiallerMiscAlarmRadioBattery.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscAlarmRadioPanic
        '
        Me.chkDiallerMiscAlarmRadioPanic.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscAlarmRadioPanic.Location = New System.Drawing.Point(5, 200)
        Me.chkDiallerMiscAlarmRadioPanic.Name = "chkDiallerMiscAlarmRadioPanic"
        Me.chkDiallerMiscAlarmRadioPanic.Size = New System.Drawing.Size(158, 16)
        Me.chkDiallerMiscAlarmRadioPanic.TabIndex = 9
        Me.chkDiallerMiscAlarmRadioPanic.Text = "P92E2E: Radio Panic"
        Me.chkDiallerMiscAlarmRadioPanic.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscAlarmRadioTamper
        '
        Me.chkDiallerMiscAlarmRadioTamper.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscAlarmRadioTamper.Location = New System.Drawing.Point(5, 180)
        Me.chkDiallerMiscAlarmRadioTamper.Name = "chkDiallerMiscAlarmRadioTamper"
        Me.chkDiallerMiscAlarmRadioTamper.Size = New System.Drawing.Size(158, 16)
        Me.chkDiallerMiscAlarmRadioTamper.TabIndex = 8
        Me.chkDiallerMiscAlarmRadioTamper.Text = "P92E1E: RadioTamper"
        Me.chkDiallerMiscAlarmRadioTamper.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscAlarmMainsFail
        '
        Me.chkDiallerMiscAlarmMainsFail.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscAlarmMainsFail.Location = New System.Drawing.Point(5, 280)
        Me.chkDiallerMiscAlarmMainsFail.Name = "chkDiallerMiscAlarmMainsFail"
        Me.chkDiallerMiscAlarmMainsFail.Size = New System.Drawing.Size(158, 16)
        Me.chkDiallerMiscAlarmMainsFail.TabIndex = 13
        Me.chkDiallerMiscAlarmMainsFail.Text = "P92E6E: Mains Fail"
        Me.chkDiallerMiscAlarmMainsFail.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscAlarmPanelBattery
        '
        Me.chkDiallerMiscAlarmPanelBattery.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscAlarmPanelBattery.Location = New System.Drawing.Point(5, 260)
        Me.chkDiallerMiscAlarmPanelBattery.Name = "chkDiallerMiscAlarmPanelBattery"
        Me.chkDiallerMiscAlarmPanelBattery.Size = New System.Drawing.Size(158, 16)
        Me.chkDiallerMiscAlarmPanelBattery.TabIndex = 12
        Me.chkDiallerMiscAlarmPanelBattery.Text = "P92E5E: Panel Battery"
        Me.chkDiallerMiscAlarmPanelBattery.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscAlarmInstall
        '
        Me.chkDiallerMiscAlarmInstall.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscAlarmInstall.Location = New System.Drawing.Point(5, 160)
        Me.chkDiallerMiscAlarmInstall.Name = "chkDiallerMiscAlarmInstall"
        Me.chkDiallerMiscAlarmInstall.Size = New System.Drawing.Size(158, 16)
        Me.chkDiallerMiscAlarmInstall.TabIndex = 7
        Me.chkDiallerMiscAlarmInstall.Text = "P75E8E: Install Program"
        Me.chkDiallerMiscAlarmInstall.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscAlarmKpadTamper
        '
        Me.chkDiallerMiscAlarmKpadTamper.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscAlarmKpadTamper.Location = New System.Drawing.Point(5, 140)
        Me.chkDiallerMiscAlarmKpadTamper.Name = "chkDiallerMiscAlarmKpadTamper"
        Me.chkDiallerMiscAlarmKpadTamper.Size = New System.Drawing.Size(158, 16)
        Me.chkDiallerMiscAlarmKpadTamper.TabIndex = 6
        Me.chkDiallerMiscAlarmKpadTamper.Text = "P75E7E: Keypad Tamper"
        Me.chkDiallerMiscAlarmKpadTamper.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscAlarmExternalTamper
        '
        Me.chkDiallerMiscAlarmExternalTamper.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscAlarmExternalTamper.Location = New System.Drawing.Point(5, 120)
        Me.chkDiallerMiscAlarmExternalTamper.Name = "chkDiallerMiscAlarmExternalTamper"
        Me.chkDiallerMiscAlarmExternalTamper.Size = New System.Drawing.Size(158, 16)
        Me.chkDiallerMiscAlarmExternalTamper.TabIndex = 5
        Me.chkDiallerMiscAlarmExternalTamper.Text = "P75E6E: External Tamper"
        Me.chkDiallerMiscAlarmExternalTamper.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscAlarmPanelTamper
        '
        Me.chkDiallerMiscAlarmPanelTamper.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscAlarmPanelTamper.Location = New System.Drawing.Point(5, 100)
        Me.chkDiallerMiscAlarmPanelTamper.Name = "chkDiallerMiscAlarmPanelTamper"
        Me.chkDiallerMiscAlarmPanelTamper.Size = New System.Drawing.Size(158, 16)
        Me.chkDiallerMiscAlarmPanelTamper.TabIndex = 4
        Me.chkDiallerMiscAlarmPanelTamper.Text = "P75E5E: Panel Tamper"
        Me.chkDiallerMiscAlarmPanelTamper.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscAlarmFire
        '
        Me.chkDiallerMiscAlarmFire.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscAlarmFire.Location = New System.Drawing.Point(5, 80)
        Me.chkDiallerMiscAlarmFire.Name = "chkDiallerMiscAlarmFire"
        Me.chkDiallerMiscAlarmFire.Size = New System.Drawing.Size(158, 16)
        Me.chkDiallerMiscAlarmFire.TabIndex = 3
        Me.chkDiallerMiscAlarmFire.Text = "P75E4E: Fire"
        Me.chkDiallerMiscAlarmFire.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscAlarmPanic
        '
        Me.chkDiallerMiscAlarmPanic.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscAlarmPanic.Location = New System.Drawing.Point(5, 60)
        Me.chkDiallerMiscAlarmPanic.Name = "chkDiallerMiscAlarmPanic"
        Me.chkDiallerMiscAlarmPanic.Size = New System.Drawing.Size(158, 16)
        Me.chkDiallerMiscAlarmPanic.TabIndex = 2
        Me.chkDiallerMiscAlarmPanic.Text = "P75E3E: Panic "
        Me.chkDiallerMiscAlarmPanic.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscAlarmMedical
        '
        Me.chkDiallerMiscAlarmMedical.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscAlarmMedical.Location = New System.Drawing.Point(5, 40)
        Me.chkDiallerMiscAlarmMedical.Name = "chkDiallerMiscAlarmMedical"
        Me.chkDiallerMiscAlarmMedical.Size = New System.Drawing.Size(158, 16)
        Me.chkDiallerMiscAlarmMedical.TabIndex = 1
        Me.chkDiallerMiscAlarmMedical.Text = "P75E2E: Medical "
        Me.chkDiallerMiscAlarmMedical.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscAlarmDuress
        '
        Me.chkDiallerMiscAlarmDuress.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMiscAlarmDuress.Location = New System.Drawing.Point(5, 20)
        Me.chkDiallerMiscAlarmDuress.Name = "chkDiallerMiscAlarmDuress"
        Me.chkDiallerMiscAlarmDuress.Size = New System.Drawing.Size(158, 16)
        Me.chkDiallerMiscAlarmDuress.TabIndex = 0
        Me.chkDiallerMiscAlarmDuress.Text = "P75E1E: Duress"
        Me.chkDiallerMiscAlarmDuress.UseVisualStyleBackColor = False
        '
        'grpTestCalls
        '
        Me.grpTestCalls.Controls.Add(Me.txtDiallerTimeBeforeNextTestCall)
        Me.grpTestCalls.Controls.Add(Me.lblDiallerTestCallInterval)
        Me.grpTestCalls.Controls.Add(Me.txtDiallerTestCallInterval)
        Me.grpTestCalls.Controls.Add(Me.lblDiallerTimeBeforeNextTestCall)
        Me.grpTestCalls.Location = New System.Drawing.Point(578, 128)
        Me.grpTestCalls.Name = "grpTestCalls"
        Me.grpTestCalls.Size = New System.Drawing.Size(214, 80)
        Me.grpTestCalls.TabIndex = 24
        Me.grpTestCalls.TabStop = False
        Me.grpTestCalls.Text = "Test Calls"
        '
        'txtDiallerTimeBeforeNextTestCall
        '
        Me.txtDiallerTimeBeforeNextTestCall.Location = New System.Drawing.Point(170, 50)
        Me.txtDiallerTimeBeforeNextTestCall.MaxLength = 2
        Me.txtDiallerTimeBeforeNextTestCall.Name = "txtDiallerTimeBeforeNextTestCall"
        Me.txtDiallerTimeBeforeNextTestCall.Size = New System.Drawing.Size(35, 20)
        Me.txtDiallerTimeBeforeNextTestCall.TabIndex = 4
        '
        'lblDiallerTestCallInterval
        '
        Me.lblDiallerTestCallInterval.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerTestCallInterval.Location = New System.Drawing.Point(10, 20)
        Me.lblDiallerTestCallInterval.Name = "lblDiallerTestCallInterval"
        Me.lblDiallerTestCallInterval.Size = New System.Drawing.Size(155, 20)
        Me.lblDiallerTestCallInterval.TabIndex = 1
        Me.lblDiallerTestCallInterval.Text = "P83E: Test Call Interval"
        Me.lblDiallerTestCallInterval.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDiallerTestCallInterval
        '
        Me.txtDiallerTestCallInterval.Location = New System.Drawing.Point(170, 20)
        Me.txtDiallerTestCallInterval.MaxLength = 2
        Me.txtDiallerTestCallInterval.Name = "txtDiallerTestCallInterval"
        Me.txtDiallerTestCallInterval.Size = New System.Drawing.Size(35, 20)
        Me.txtDiallerTestCallInterval.TabIndex = 2
        '
        'lblDiallerTimeBeforeNextTestCall
        '
        Me.lblDiallerTimeBeforeNextTestCall.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerTimeBeforeNextTestCall.Location = New System.Drawing.Point(10, 50)
        Me.lblDiallerTimeBeforeNextTestCall.Name = "lblDiallerTimeBeforeNextTestCall"
        Me.lblDiallerTimeBeforeNextTestCall.Size = New System.Drawing.Size(155, 20)
        Me.lblDiallerTimeBeforeNextTestCall.TabIndex = 3
        Me.lblDiallerTimeBeforeNextTestCall.Text = "P84E: Time Before Next Test"
        Me.lblDiallerTimeBeforeNextTestCall.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkDiallerTestCallEnabled
        '
        Me.chkDiallerTestCallEnabled.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerTestCallEnabled.Location = New System.Drawing.Point(367, 308)
        Me.chkDiallerTestCallEnabled.Name = "chkDiallerTestCallEnabled"
        Me.chkDiallerTestCallEnabled.Size = New System.Drawing.Size(202, 16)
        Me.chkDiallerTestCallEnabled.TabIndex = 0
        Me.chkDiallerTestCallEnabled.Text = "P89E1E: Enable Test Calls"
        Me.chkDiallerTestCallEnabled.UseVisualStyleBackColor = False
        '
        'chkDiallerReportArea1OpenClose
        '
        Me.chkDiallerReportArea1OpenClose.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerReportArea1OpenClose.Location = New System.Drawing.Point(367, 208)
        Me.chkDiallerReportArea1OpenClose.Name = "chkDiallerReportArea1OpenClose"
        Me.chkDiallerReportArea1OpenClose.Size = New System.Drawing.Size(202, 16)
        Me.chkDiallerReportArea1OpenClose.TabIndex = 29
        Me.chkDiallerReportArea1OpenClose.Text = "P88E1E: Report Area1 Open/Close"
        Me.chkDiallerReportArea1OpenClose.UseVisualStyleBackColor = False
        '
        'chkDiallerReportArea2OpenClose
        '
        Me.chkDiallerReportArea2OpenClose.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerReportArea2OpenClose.Location = New System.Drawing.Point(367, 228)
        Me.chkDiallerReportArea2OpenClose.Name = "chkDiallerReportArea2OpenClose"
        Me.chkDiallerReportArea2OpenClose.Size = New System.Drawing.Size(202, 16)
        Me.chkDiallerReportArea2OpenClose.TabIndex = 30
        Me.chkDiallerReportArea2OpenClose.Text = "P88E2E: Report Area2 Open/Close"
        Me.chkDiallerReportArea2OpenClose.UseVisualStyleBackColor = False
        '
        'txtDiallerRequiredRings
        '
        Me.txtDiallerRequiredRings.Location = New System.Drawing.Point(720, 388)
        Me.txtDiallerRequiredRings.MaxLength = 2
        Me.txtDiallerRequiredRings.Name = "txtDiallerRequiredRings"
        Me.txtDiallerRequiredRings.Size = New System.Drawing.Size(28, 20)
        Me.txtDiallerRequiredRings.TabIndex = 15
        '
        'lblDiallerRequiredRings
        '
        Me.lblDiallerRequiredRings.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerRequiredRings.Location = New System.Drawing.Point(588, 388)
        Me.lblDiallerRequiredRings.Name = "lblDiallerRequiredRings"
        Me.lblDiallerRequiredRings.Size = New System.Drawing.Size(127, 20)
        Me.lblDiallerRequiredRings.TabIndex = 14
        Me.lblDiallerRequiredRings.Text = "P91E: Number of Rings"
        Me.lblDiallerRequiredRings.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkDiallerTestReportClock
        '
        Me.chkDiallerTestReportClock.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerTestReportClock.Location = New System.Drawing.Point(367, 408)
        Me.chkDiallerTestReportClock.Name = "chkDiallerTestReportClock"
        Me.chkDiallerTestReportClock.Size = New System.Drawing.Size(202, 16)
        Me.chkDiallerTestReportClock.TabIndex = 42
        Me.chkDiallerTestReportClock.Text = "P89E7E: Test Report Clock"
        Me.chkDiallerTestReportClock.UseVisualStyleBackColor = False
        '
        'chkDiallerEnableLineFaultMonitor
        '
        Me.chkDiallerEnableLineFaultMonitor.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerEnableLineFaultMonitor.Location = New System.Drawing.Point(367, 388)
        Me.chkDiallerEnableLineFaultMonitor.Name = "chkDiallerEnableLineFaultMonitor"
        Me.chkDiallerEnableLineFaultMonitor.Size = New System.Drawing.Size(202, 16)
        Me.chkDiallerEnableLineFaultMonitor.TabIndex = 40
        Me.chkDiallerEnableLineFaultMonitor.Text = "P89E5E: Line Fault Monitor"
        Me.chkDiallerEnableLineFaultMonitor.UseVisualStyleBackColor = False
        '
        'chkDiallerEnableSwingerShutdown
        '
        Me.chkDiallerEnableSwingerShutdown.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerEnableSwingerShutdown.Location = New System.Drawing.Point(367, 368)
        Me.chkDiallerEnableSwingerShutdown.Name = "chkDiallerEnableSwingerShutdown"
        Me.chkDiallerEnableSwingerShutdown.Size = New System.Drawing.Size(202, 16)
        Me.chkDiallerEnableSwingerShutdown.TabIndex = 39
        Me.chkDiallerEnableSwingerShutdown.Text = "P89E4E: Swinger Shutdown"
        Me.chkDiallerEnableSwingerShutdown.UseVisualStyleBackColor = False
        '
        'chkDiallerListenIn
        '
        Me.chkDiallerListenIn.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerListenIn.Location = New System.Drawing.Point(367, 348)
        Me.chkDiallerListenIn.Name = "chkDiallerListenIn"
        Me.chkDiallerListenIn.Size = New System.Drawing.Size(202, 16)
        Me.chkDiallerListenIn.TabIndex = 38
        Me.chkDiallerListenIn.Text = "P89E3E: Listen-In"
        Me.chkDiallerListenIn.UseVisualStyleBackColor = False
        '
        'chkDiallerReportDelayedMainsFail
        '
        Me.chkDiallerReportDelayedMainsFail.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerReportDelayedMainsFail.Location = New System.Drawing.Point(367, 328)
        Me.chkDiallerReportDelayedMainsFail.Name = "chkDiallerReportDelayedMainsFail"
        Me.chkDiallerReportDelayedMainsFail.Size = New System.Drawing.Size(202, 16)
        Me.chkDiallerReportDelayedMainsFail.TabIndex = 37
        Me.chkDiallerReportDelayedMainsFail.Text = "P89E2E: Delay Mains Fail Report"
        Me.chkDiallerReportDelayedMainsFail.UseVisualStyleBackColor = False
        '
        'chkDiallerReportAutoExclude
        '
        Me.chkDiallerReportAutoExclude.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerReportAutoExclude.Location = New System.Drawing.Point(367, 288)
        Me.chkDiallerReportAutoExclude.Name = "chkDiallerReportAutoExclude"
        Me.chkDiallerReportAutoExclude.Size = New System.Drawing.Size(202, 16)
        Me.chkDiallerReportAutoExclude.TabIndex = 36
        Me.chkDiallerReportAutoExclude.Text = "P88E8E: Auto Exclude"
        Me.chkDiallerReportAutoExclude.UseVisualStyleBackColor = False
        '
        'chkDiallerReportManualExclude
        '
        Me.chkDiallerReportManualExclude.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerReportManualExclude.Location = New System.Drawing.Point(367, 268)
        Me.chkDiallerReportManualExclude.Name = "chkDiallerReportManualExclude"
        Me.chkDiallerReportManualExclude.Size = New System.Drawing.Size(202, 16)
        Me.chkDiallerReportManualExclude.TabIndex = 35
        Me.chkDiallerReportManualExclude.Text = "P88E7E: Manual Exclude"
        Me.chkDiallerReportManualExclude.UseVisualStyleBackColor = False
        '
        'chkDiallerReportForcedOpening
        '
        Me.chkDiallerReportForcedOpening.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerReportForcedOpening.Location = New System.Drawing.Point(367, 248)
        Me.chkDiallerReportForcedOpening.Name = "chkDiallerReportForcedOpening"
        Me.chkDiallerReportForcedOpening.Size = New System.Drawing.Size(202, 16)
        Me.chkDiallerReportForcedOpening.TabIndex = 33
        Me.chkDiallerReportForcedOpening.Text = "P88E5E: Report Forced Opening"
        Me.chkDiallerReportForcedOpening.UseVisualStyleBackColor = False
        '
        'chkDiallerDial4Attempts
        '
        Me.chkDiallerDial4Attempts.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerDial4Attempts.Location = New System.Drawing.Point(367, 188)
        Me.chkDiallerDial4Attempts.Name = "chkDiallerDial4Attempts"
        Me.chkDiallerDial4Attempts.Size = New System.Drawing.Size(202, 16)
        Me.chkDiallerDial4Attempts.TabIndex = 28
        Me.chkDiallerDial4Attempts.Text = "P87E4E: Dial 4 Attempts"
        Me.chkDiallerDial4Attempts.UseVisualStyleBackColor = False
        '
        'chkDiallerDialWithDialTone
        '
        Me.chkDiallerDialWithDialTone.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerDialWithDialTone.Location = New System.Drawing.Point(367, 168)
        Me.chkDiallerDialWithDialTone.Name = "chkDiallerDialWithDialTone"
        Me.chkDiallerDialWithDialTone.Size = New System.Drawing.Size(202, 16)
        Me.chkDiallerDialWithDialTone.TabIndex = 27
        Me.chkDiallerDialWithDialTone.Text = "P87E2E: Dial with Dial Tone"
        Me.chkDiallerDialWithDialTone.UseVisualStyleBackColor = False
        '
        'chkDiallerDialAlternativeNumber
        '
        Me.chkDiallerDialAlternativeNumber.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerDialAlternativeNumber.Location = New System.Drawing.Point(367, 148)
        Me.chkDiallerDialAlternativeNumber.Name = "chkDiallerDialAlternativeNumber"
        Me.chkDiallerDialAlternativeNumber.Size = New System.Drawing.Size(202, 16)
        Me.chkDiallerDialAlternativeNumber.TabIndex = 26
        Me.chkDiallerDialAlternativeNumber.Text = "P87E1E: Dial Alternative Numbers"
        Me.chkDiallerDialAlternativeNumber.UseVisualStyleBackColor = False
        '
        'cboDiallerReportingFormat
        '
        Me.cboDiallerReportingFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDiallerReportingFormat.Location = New System.Drawing.Point(548, 64)
        Me.cboDiallerReportingFormat.Name = "cboDiallerReportingFormat"
        Me.cboDiallerReportingFormat.Size = New System.Drawing.Size(208, 21)
        Me.cboDiallerReportingFormat.TabIndex = 21
        '
        'cboDiallerDiallingMethod
        '
        Me.cboDiallerDiallingMethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDiallerDiallingMethod.Location = New System.Drawing.Point(580, 40)
        Me.cboDiallerDiallingMethod.Name = "cboDiallerDiallingMethod"
        Me.cboDiallerDiallingMethod.Size = New System.Drawing.Size(176, 21)
        Me.cboDiallerDiallingMethod.TabIndex = 19
        '
        'cboDiallerZoneRestoral
        '
        Me.cboDiallerZoneRestoral.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDiallerZoneRestoral.Location = New System.Drawing.Point(580, 16)
        Me.cboDiallerZoneRestoral.Name = "cboDiallerZoneRestoral"
        Me.cboDiallerZoneRestoral.Size = New System.Drawing.Size(176, 21)
        Me.cboDiallerZoneRestoral.TabIndex = 17
        '
        'lblDiallerReportingFormat
        '
        Me.lblDiallerReportingFormat.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerReportingFormat.Location = New System.Drawing.Point(412, 64)
        Me.lblDiallerReportingFormat.Name = "lblDiallerReportingFormat"
        Me.lblDiallerReportingFormat.Size = New System.Drawing.Size(130, 20)
        Me.lblDiallerReportingFormat.TabIndex = 20
        Me.lblDiallerReportingFormat.Text = "P86E: Reporting Format"
        Me.lblDiallerReportingFormat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDiallerDiallingMethod
        '
        Me.lblDiallerDiallingMethod.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerDiallingMethod.Location = New System.Drawing.Point(412, 40)
        Me.lblDiallerDiallingMethod.Name = "lblDiallerDiallingMethod"
        Me.lblDiallerDiallingMethod.Size = New System.Drawing.Size(162, 20)
        Me.lblDiallerDiallingMethod.TabIndex = 18
        Me.lblDiallerDiallingMethod.Text = "P85E: Dialling Method"
        Me.lblDiallerDiallingMethod.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDiallerZoneRestoral
        '
        Me.lblDiallerZoneRestoral.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerZoneRestoral.Location = New System.Drawing.Point(412, 16)
        Me.lblDiallerZoneRestoral.Name = "lblDiallerZoneRestoral"
        Me.lblDiallerZoneRestoral.Size = New System.Drawing.Size(162, 20)
        Me.lblDiallerZoneRestoral.TabIndex = 16
        Me.lblDiallerZoneRestoral.Text = "P82E: Zone Restoral Reporting"
        Me.lblDiallerZoneRestoral.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDiallerClientAccountNumber
        '
        Me.txtDiallerClientAccountNumber.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDiallerClientAccountNumber.Location = New System.Drawing.Point(184, 88)
        Me.txtDiallerClientAccountNumber.MaxLength = 4
        Me.txtDiallerClientAccountNumber.Name = "txtDiallerClientAccountNumber"
        Me.txtDiallerClientAccountNumber.Size = New System.Drawing.Size(40, 20)
        Me.txtDiallerClientAccountNumber.TabIndex = 11
        '
        'txtDiallerCallBackPhoneNo
        '
        Me.txtDiallerCallBackPhoneNo.Location = New System.Drawing.Point(184, 64)
        Me.txtDiallerCallBackPhoneNo.MaxLength = 30
        Me.txtDiallerCallBackPhoneNo.Name = "txtDiallerCallBackPhoneNo"
        Me.txtDiallerCallBackPhoneNo.Size = New System.Drawing.Size(200, 20)
        Me.txtDiallerCallBackPhoneNo.TabIndex = 9
        '
        'txtDiallerSecondaryPhoneNo
        '
        Me.txtDiallerSecondaryPhoneNo.Location = New System.Drawing.Point(184, 40)
        Me.txtDiallerSecondaryPhoneNo.MaxLength = 30
        Me.txtDiallerSecondaryPhoneNo.Name = "txtDiallerSecondaryPhoneNo"
        Me.txtDiallerSecondaryPhoneNo.Size = New System.Drawing.Size(200, 20)
        Me.txtDiallerSecondaryPhoneNo.TabIndex = 5
        '
        'txtDiallerPrimaryPhoneNo
        '
        Me.txtDiallerPrimaryPhoneNo.Location = New System.Drawing.Point(184, 16)
        Me.txtDiallerPrimaryPhoneNo.MaxLength = 30
        Me.txtDiallerPrimaryPhoneNo.Name = "txtDiallerPrimaryPhoneNo"
        Me.txtDiallerPrimaryPhoneNo.Size = New System.Drawing.Size(200, 20)
        Me.txtDiallerPrimaryPhoneNo.TabIndex = 3
        '
        'lblDiallerClientAccountNumber
        '
        Me.lblDiallerClientAccountNumber.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerClientAccountNumber.Location = New System.Drawing.Point(20, 88)
        Me.lblDiallerClientAccountNumber.Name = "lblDiallerClientAccountNumber"
        Me.lblDiallerClientAccountNumber.Size = New System.Drawing.Size(160, 20)
        Me.lblDiallerClientAccountNumber.TabIndex = 10
        Me.lblDiallerClientAccountNumber.Text = "P72E: Client Account Number"
        Me.lblDiallerClientAccountNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDiallerCallBackPhoneNo
        '
        Me.lblDiallerCallBackPhoneNo.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerCallBackPhoneNo.Location = New System.Drawing.Point(20, 64)
        Me.lblDiallerCallBackPhoneNo.Name = "lblDiallerCallBackPhoneNo"
        Me.lblDiallerCallBackPhoneNo.Size = New System.Drawing.Size(160, 20)
        Me.lblDiallerCallBackPhoneNo.TabIndex = 8
        Me.lblDiallerCallBackPhoneNo.Text = "P81E: Call Back Phone No."
        Me.lblDiallerCallBackPhoneNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDiallerSecondaryPhoneNo
        '
        Me.lblDiallerSecondaryPhoneNo.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerSecondaryPhoneNo.Location = New System.Drawing.Point(20, 40)
        Me.lblDiallerSecondaryPhoneNo.Name = "lblDiallerSecondaryPhoneNo"
        Me.lblDiallerSecondaryPhoneNo.Size = New System.Drawing.Size(160, 20)
        Me.lblDiallerSecondaryPhoneNo.TabIndex = 4
        Me.lblDiallerSecondaryPhoneNo.Text = "P71E: Secondary Phone No."
        Me.lblDiallerSecondaryPhoneNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDiallerPrimaryPhoneNo
        '
        Me.lblDiallerPrimaryPhoneNo.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerPrimaryPhoneNo.Location = New System.Drawing.Point(20, 16)
        Me.lblDiallerPrimaryPhoneNo.Name = "lblDiallerPrimaryPhoneNo"
        Me.lblDiallerPrimaryPhoneNo.Size = New System.Drawing.Size(160, 20)
        Me.lblDiallerPrimaryPhoneNo.TabIndex = 2
        Me.lblDiallerPrimaryPhoneNo.Text = "P70E: Primary Phone No."
        Me.lblDiallerPrimaryPhoneNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pageEco8Dialler
        '
        Me.AutoScroll = True
        Me.Controls.Add(Me.grpRemoteAccess)
        Me.Controls.Add(Me.grpReportRestores)
        Me.Controls.Add(Me.grpReportAlarms)
        Me.Controls.Add(Me.grpTestCalls)
        Me.Controls.Add(Me.chkDiallerReportArea1OpenClose)
        Me.Controls.Add(Me.chkDiallerReportArea2OpenClose)
        Me.Controls.Add(Me.txtDiallerRequiredRings)
        Me.Controls.Add(Me.lblDiallerRequiredRings)
        Me.Controls.Add(Me.chkDiallerTestReportClock)
        Me.Controls.Add(Me.chkDiallerEnableLineFaultMonitor)
        Me.Controls.Add(Me.chkDiallerEnableSwingerShutdown)
        Me.Controls.Add(Me.chkDiallerListenIn)
        Me.Controls.Add(Me.chkDiallerReportDelayedMainsFail)
        Me.Controls.Add(Me.chkDiallerReportAutoExclude)
        Me.Controls.Add(Me.chkDiallerReportManualExclude)
        Me.Controls.Add(Me.chkDiallerReportForcedOpening)
        Me.Controls.Add(Me.chkDiallerDial4Attempts)
        Me.Controls.Add(Me.chkDiallerDialWithDialTone)
        Me.Controls.Add(Me.chkDiallerDialAlternativeNumber)
        Me.Controls.Add(Me.cboDiallerReportingFormat)
        Me.Controls.Add(Me.cboDiallerDiallingMethod)
        Me.Controls.Add(Me.cboDiallerZoneRestoral)
        Me.Controls.Add(Me.lblDiallerReportingFormat)
        Me.Controls.Add(Me.lblDiallerDiallingMethod)
        Me.Controls.Add(Me.lblDiallerZoneRestoral)
        Me.Controls.Add(Me.txtDiallerClientAccountNumber)
        Me.Controls.Add(Me.txtDiallerCallBackPhoneNo)
        Me.Controls.Add(Me.txtDiallerSecondaryPhoneNo)
        Me.Controls.Add(Me.txtDiallerPrimaryPhoneNo)
        Me.Controls.Add(Me.lblDiallerClientAccountNumber)
        Me.Controls.Add(Me.lblDiallerCallBackPhoneNo)
        Me.Controls.Add(Me.lblDiallerSecondaryPhoneNo)
        Me.Controls.Add(Me.lblDiallerPrimaryPhoneNo)
        Me.Controls.Add(Me.chkDiallerTestCallEnabled)
        Me.Name = "pageEco8Dialler"
        Me.Size = New System.Drawing.Size(800, 600)
        Me.grpRemoteAccess.ResumeLayout(False)
        Me.grpReportRestores.ResumeLayout(False)
        Me.grpReportAlarms.ResumeLayout(False)
        Me.grpTestCalls.ResumeLayout(False)
        Me.grpTestCalls.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
