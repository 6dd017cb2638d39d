Partial Class pageR8_R16Dialler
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

    Friend WithEvents chkDiallerMiscRestorePanelTamper As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerMiscRestoreKeypadTamper As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerMiscRestoreInstall As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerMiscRestoreFire As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerMiscRestorePanic As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerMiscRestoreMedical As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerMiscRestoreDuress As System.Windows.Forms.CheckBox
    Friend WithEvents grpReportAlarms As System.Windows.Forms.GroupBox
    Friend WithEvents chkDiallerMiscAlarmPanelTamper As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerMiscAlarmKeypadTamper As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerMiscAlarmInstall As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerMiscAlarmFire As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerMiscAlarmPanic As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerMiscAlarmMedical As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerMiscAlarmDuress As System.Windows.Forms.CheckBox
    Friend WithEvents txtDiallerClientAccountNumber As System.Windows.Forms.TextBox
    Friend WithEvents txtDiallerRingsRequired As System.Windows.Forms.TextBox
    Friend WithEvents txtDiallerPhoneNumber1 As System.Windows.Forms.TextBox
    Friend WithEvents grpRemote As System.Windows.Forms.GroupBox
    Friend WithEvents chkDiallerEnableRemoteArming As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerEnableRemoteUpDownload As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerEnableRemoteDisarming As System.Windows.Forms.CheckBox
    Friend WithEvents cboDiallerDiallingMethod As System.Windows.Forms.ComboBox
    Friend WithEvents cboDiallerZoneRestoral As System.Windows.Forms.ComboBox
    Friend WithEvents grpTestCalls As System.Windows.Forms.GroupBox
    Friend WithEvents txtDiallerTestCallInterval As System.Windows.Forms.TextBox
    Friend WithEvents lblDiallerTestCallInterval As System.Windows.Forms.Label
    Friend WithEvents txtDiallerTimeTillNextTestCall As System.Windows.Forms.TextBox
    Friend WithEvents lblDiallerTimeTillNextTestCall As System.Windows.Forms.Label
    Friend WithEvents txtDiallerPhoneNumber2 As System.Windows.Forms.TextBox
    Friend WithEvents chkDiallerReportForcedOpening As System.Windows.Forms.CheckBox
    Friend WithEvents lblDiallerPhoneNumber1 As System.Windows.Forms.Label
    Friend WithEvents txtDiallerAudibleFormatPhoneNumber1 As System.Windows.Forms.TextBox
    Friend WithEvents lblDiallerClientAccountNumber As System.Windows.Forms.Label
    Friend WithEvents lblDiallerPhoneNumber2 As System.Windows.Forms.Label
    Friend WithEvents chkDiallerEnableLineFaultMonitor As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerReportSupervision As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerReportOpenClose As System.Windows.Forms.CheckBox
    Friend WithEvents txtDiallerAudibleFormatPhoneNumber2 As System.Windows.Forms.TextBox
    Friend WithEvents lblDiallerDiallingMethod As System.Windows.Forms.Label
    Friend WithEvents lblDiallerZoneRestoral As System.Windows.Forms.Label
    Friend WithEvents lblDiallerRingsRequired As System.Windows.Forms.Label
    Friend WithEvents chkDiallerDialWithDialTone As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerDisable As System.Windows.Forms.CheckBox
    Friend WithEvents lblDiallerAudibleFormatPhoneNumber1 As System.Windows.Forms.Label
    Friend WithEvents lblDiallerAudibleFormatPhoneNumber2 As System.Windows.Forms.Label
    Friend WithEvents grpReportRestores As System.Windows.Forms.GroupBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pageR8_R16Dialler))
        Me.grpReportRestores = New System.Windows.Forms.GroupBox()
        Me.chkDiallerMiscRestorePanelTamper = New System.Windows.Forms.CheckBox()
        Me.chkDiallerMiscRestoreKeypadTamper = New System.Windows.Forms.CheckBox()
        Me.chkDiallerMiscRestoreInstall = New System.Windows.Forms.CheckBox()
        Me.chkDiallerMiscRestoreFire = New System.Windows.Forms.CheckBox()
        Me.chkDiallerMiscRestorePanic = New System.Windows.Forms.CheckBox()
        Me.chkDiallerMiscRestoreMedical = New System.Windows.Forms.CheckBox()
        Me.chkDiallerMiscRestoreDuress = New System.Windows.Forms.CheckBox()
        Me.grpReportAlarms = New System.Windows.Forms.GroupBox()
        Me.chkDiallerMiscAlarmPanelTamper = New System.Windows.Forms.CheckBox()
        Me.chkDiallerMiscAlarmKeypadTamper = New System.Windows.Forms.CheckBox()
        Me.chkDiallerMiscAlarmInstall = New System.Windows.Forms.CheckBox()
        Me.chkDiallerMiscAlarmFire = New System.Windows.Forms.CheckBox()
        Me.chkDiallerMiscAlarmPanic = New System.Windows.Forms.CheckBox()
        Me.chkDiallerMiscAlarmMedical = New System.Windows.Forms.CheckBox()
        Me.chkDiallerMiscAlarmDuress = New System.Windows.Forms.CheckBox()
        Me.txtDiallerClientAccountNumber = New System.Windows.Forms.TextBox()
        Me.txtDiallerRingsRequired = New System.Windows.Forms.TextBox()
        Me.txtDiallerPhoneNumber1 = New System.Windows.Forms.TextBox()
        Me.grpRemote = New System.Windows.Forms.GroupBox()
        Me.chkDiallerEnableRemoteArming = New System.Windows.Forms.CheckBox()
        Me.chkDiallerEnableRemoteUpDownload = New System.Windows.Forms.CheckBox()
        Me.chkDiallerEnableRemoteDisarming = New System.Windows.Forms.CheckBox()
        Me.cboDiallerDiallingMethod = New System.Windows.Forms.ComboBox()
        Me.cboDiallerZoneRestoral = New System.Windows.Forms.ComboBox()
        Me.grpTestCalls = New System.Windows.Forms.GroupBox()
        Me.txtDiallerTestCallInterval = New System.Windows.Forms.TextBox()
        Me.lblDiallerTestCallInterval = New System.Windows.Forms.Label()
        Me.txtDiallerTimeTillNextTestCall = New System.Windows.Forms.TextBox()
        Me.lblDiallerTimeTillNextTestCall = New System.Windows.Forms.Label()
        Me.txtDiallerPhoneNumber2 = New System.Windows.Forms.TextBox()
        Me.chkDiallerReportForcedOpening = New System.Windows.Forms.CheckBox()
        Me.lblDiallerPhoneNumber1 = New System.Windows.Forms.Label()
        Me.txtDiallerAudibleFormatPhoneNumber1 = New System.Windows.Forms.TextBox()
        Me.lblDiallerClientAccountNumber = New System.Windows.Forms.Label()
        Me.lblDiallerPhoneNumber2 = New System.Windows.Forms.Label()
        Me.chkDiallerEnableLineFaultMonitor = New System.Windows.Forms.CheckBox()
        Me.chkDiallerReportSupervision = New System.Windows.Forms.CheckBox()
        Me.chkDiallerReportOpenClose = New System.Windows.Forms.CheckBox()
        Me.txtDiallerAudibleFormatPhoneNumber2 = New System.Windows.Forms.TextBox()
        Me.lblDiallerDiallingMethod = New System.Windows.Forms.Label()
        Me.lblDiallerZoneRestoral = New System.Windows.Forms.Label()
        Me.lblDiallerRingsRequired = New System.Windows.Forms.Label()
        Me.chkDiallerDialWithDialTone = New System.Windows.Forms.CheckBox()
        Me.chkDiallerDisable = New System.Windows.Forms.CheckBox()
        Me.lblDiallerAudibleFormatPhoneNumber1 = New System.Windows.Forms.Label()
        Me.lblDiallerAudibleFormatPhoneNumber2 = New System.Windows.Forms.Label()
        Me.grpReportRestores.SuspendLayout()
        Me.grpReportAlarms.SuspendLayout()
        Me.grpRemote.SuspendLayout()
        Me.grpTestCalls.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpReportRestores
        '
        Me.grpReportRestores.Controls.Add(Me.chkDiallerMiscRestorePanelTamper)
        Me.grpReportRestores.Controls.Add(Me.chkDiallerMiscRestoreKeypadTamper)
        Me.grpReportRestores.Controls.Add(Me.chkDiallerMiscRestoreInstall)
        Me.grpReportRestores.Controls.Add(Me.chkDiallerMiscRestoreFire)
        Me.grpReportRestores.Controls.Add(Me.chkDiallerMiscRestorePanic)
        Me.grpReportRestores.Controls.Add(Me.chkDiallerMiscRestoreMedical)
        Me.grpReportRestores.Controls.Add(Me.chkDiallerMiscRestoreDuress)
        resources.ApplyResources(Me.grpReportRestores, "grpReportRestores")
        Me.grpReportRestores.Name = "grpReportRestores"
        Me.grpReportRestores.TabStop = False
        '
        'chkDiallerMiscRestorePanelTamper
        '
        Me.chkDiallerMiscRestorePanelTamper.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDiallerMiscRestorePanelTamper, "chkDiallerMiscRestorePanelTamper")
        Me.chkDiallerMiscRestorePanelTamper.Name = "chkDiallerMiscRestorePanelTamper"
        Me.chkDiallerMiscRestorePanelTamper.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscRestoreKeypadTamper
        '
        Me.chkDiallerMiscRestoreKeypadTamper.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDiallerMiscRestoreKeypadTamper, "chkDiallerMiscRestoreKeypadTamper")
        Me.chkDiallerMiscRestoreKeypadTamper.Name = "chkDiallerMiscRestoreKeypadTamper"
        Me.chkDiallerMiscRestoreKeypadTamper.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscRestoreInstall
        '
        Me.chkDiallerMiscRestoreInstall.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDiallerMiscRestoreInstall, "chkDiallerMiscRestoreInstall")
        Me.chkDiallerMiscRestoreInstall.Name = "chkDiallerMiscRestoreInstall"
        Me.chkDiallerMiscRestoreInstall.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscRestoreFire
        '
        Me.chkDiallerMiscRestoreFire.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDiallerMiscRestoreFire, "chkDiallerMiscRestoreFire")
        Me.chkDiallerMiscRestoreFire.Name = "chkDiallerMiscRestoreFire"
        Me.chkDiallerMiscRestoreFire.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscRestorePanic
        '
        Me.chkDiallerMiscRestorePanic.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDiallerMiscRestorePanic, "chkDiallerMiscRestorePanic")
        Me.chkDiallerMiscRestorePanic.Name = "chkDiallerMiscRestorePanic"
        Me.chkDiallerMiscRestorePanic.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscRestoreMedical
        '
        Me.chkDiallerMiscRestoreMedical.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDiallerMiscRestoreMedical, "chkDiallerMiscRestoreMedical")
        Me.chkDiallerMiscRestoreMedical.Name = "chkDiallerMiscRestoreMedical"
        Me.chkDiallerMiscRestoreMedical.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscRestoreDuress
        '
        Me.chkDiallerMiscRestoreDuress.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDiallerMiscRestoreDuress, "chkDiallerMiscRestoreDuress")
        Me.chkDiallerMiscRestoreDuress.Name = "chkDiallerMiscRestoreDuress"
        Me.chkDiallerMiscRestoreDuress.UseVisualStyleBackColor = False
        '
        'grpReportAlarms
        '
        Me.grpReportAlarms.Controls.Add(Me.chkDiallerMiscAlarmPanelTamper)
        Me.grpReportAlarms.Controls.Add(Me.chkDiallerMiscAlarmKeypadTamper)
        Me.grpReportAlarms.Controls.Add(Me.chkDiallerMiscAlarmInstall)
        Me.grpReportAlarms.Controls.Add(Me.chkDiallerMiscAlarmFire)
        Me.grpReportAlarms.Controls.Add(Me.chkDiallerMiscAlarmPanic)
        Me.grpReportAlarms.Controls.Add(Me.chkDiallerMiscAlarmMedical)
        Me.grpReportAlarms.Controls.Add(Me.chkDiallerMiscAlarmDuress)
        resources.ApplyResources(Me.grpReportAlarms, "grpReportAlarms")
        Me.grpReportAlarms.Name = "grpReportAlarms"
        Me.grpReportAlarms.TabStop = False
        '
        'chkDiallerMiscAlarmPanelTamper
        '
        Me.chkDiallerMiscAlarmPanelTamper.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDiallerMiscAlarmPanelTamper, "chkDiallerMiscAlarmPanelTamper")
        Me.chkDiallerMiscAlarmPanelTamper.Name = "chkDiallerMiscAlarmPanelTamper"
        Me.chkDiallerMiscAlarmPanelTamper.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscAlarmKeypadTamper
        '
        Me.chkDiallerMiscAlarmKeypadTamper.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDiallerMiscAlarmKeypadTamper, "chkDiallerMiscAlarmKeypadTamper")
        Me.chkDiallerMiscAlarmKeypadTamper.Name = "chkDiallerMiscAlarmKeypadTamper"
        Me.chkDiallerMiscAlarmKeypadTamper.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscAlarmInstall
        '
        Me.chkDiallerMiscAlarmInstall.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDiallerMiscAlarmInstall, "chkDiallerMiscAlarmInstall")
        Me.chkDiallerMiscAlarmInstall.Name = "chkDiallerMiscAlarmInstall"
        Me.chkDiallerMiscAlarmInstall.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscAlarmFire
        '
        Me.chkDiallerMiscAlarmFire.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDiallerMiscAlarmFire, "chkDiallerMiscAlarmFire")
        Me.chkDiallerMiscAlarmFire.Name = "chkDiallerMiscAlarmFire"
        Me.chkDiallerMiscAlarmFire.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscAlarmPanic
        '
        Me.chkDiallerMiscAlarmPanic.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDiallerMiscAlarmPanic, "chkDiallerMiscAlarmPanic")
        Me.chkDiallerMiscAlarmPanic.Name = "chkDiallerMiscAlarmPanic"
        Me.chkDiallerMiscAlarmPanic.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscAlarmMedical
        '
        Me.chkDiallerMiscAlarmMedical.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDiallerMiscAlarmMedical, "chkDiallerMiscAlarmMedical")
        Me.chkDiallerMiscAlarmMedical.Name = "chkDiallerMiscAlarmMedical"
        Me.chkDiallerMiscAlarmMedical.UseVisualStyleBackColor = False
        '
        'chkDiallerMiscAlarmDuress
        '
        Me.chkDiallerMiscAlarmDuress.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDiallerMiscAlarmDuress, "chkDiallerMiscAlarmDuress")
        Me.chkDiallerMiscAlarmDuress.Name = "chkDiallerMiscAlarmDuress"
        Me.chkDiallerMiscAlarmDuress.UseVisualStyleBackColor = False
        '
        'txtDiallerClientAccountNumber
        '
        Me.txtDiallerClientAccountNumber.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        resources.ApplyResources(Me.txtDiallerClientAccountNumber, "txtDiallerClientAccountNumber")
        Me.txtDiallerClientAccountNumber.Name = "txtDiallerClientAccountNumber"
        '
        'txtDiallerRingsRequired
        '
        resources.ApplyResources(Me.txtDiallerRingsRequired, "txtDiallerRingsRequired")
        Me.txtDiallerRingsRequired.Name = "txtDiallerRingsRequired"
        '
        'txtDiallerPhoneNumber1
        '
        resources.ApplyResources(Me.txtDiallerPhoneNumber1, "txtDiallerPhoneNumber1")
        Me.txtDiallerPhoneNumber1.Name = "txtDiallerPhoneNumber1"
        '
        'grpRemote
        '
        Me.grpRemote.Controls.Add(Me.chkDiallerEnableRemoteArming)
        Me.grpRemote.Controls.Add(Me.chkDiallerEnableRemoteUpDownload)
        Me.grpRemote.Controls.Add(Me.chkDiallerEnableRemoteDisarming)
        resources.ApplyResources(Me.grpRemote, "grpRemote")
        Me.grpRemote.Name = "grpRemote"
        Me.grpRemote.TabStop = False
        '
        'chkDiallerEnableRemoteArming
        '
        Me.chkDiallerEnableRemoteArming.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDiallerEnableRemoteArming, "chkDiallerEnableRemoteArming")
        Me.chkDiallerEnableRemoteArming.Name = "chkDiallerEnableRemoteArming"
        Me.chkDiallerEnableRemoteArming.UseVisualStyleBackColor = False
        '
        'chkDiallerEnableRemoteUpDownload
        '
        Me.chkDiallerEnableRemoteUpDownload.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDiallerEnableRemoteUpDownload, "chkDiallerEnableRemoteUpDownload")
        Me.chkDiallerEnableRemoteUpDownload.Name = "chkDiallerEnableRemoteUpDownload"
        Me.chkDiallerEnableRemoteUpDownload.UseVisualStyleBackColor = False
        '
        'chkDiallerEnableRemoteDisarming
        '
        Me.chkDiallerEnableRemoteDisarming.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDiallerEnableRemoteDisarming, "chkDiallerEnableRemoteDisarming")
        Me.chkDiallerEnableRemoteDisarming.Name = "chkDiallerEnableRemoteDisarming"
        Me.chkDiallerEnableRemoteDisarming.UseVisualStyleBackColor = False
        '
        'cboDiallerDiallingMethod
        '
        Me.cboDiallerDiallingMethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboDiallerDiallingMethod, "cboDiallerDiallingMethod")
        Me.cboDiallerDiallingMethod.Name = "cboDiallerDiallingMethod"
        '
        'cboDiallerZoneRestoral
        '
        Me.cboDiallerZoneRestoral.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboDiallerZoneRestoral, "cboDiallerZoneRestoral")
        Me.cboDiallerZoneRestoral.Name = "cboDiallerZoneRestoral"
        '
        'grpTestCalls
        '
        Me.grpTestCalls.Controls.Add(Me.txtDiallerTestCallInterval)
        Me.grpTestCalls.Controls.Add(Me.lblDiallerTestCallInterval)
        Me.grpTestCalls.Controls.Add(Me.txtDiallerTimeTillNextTestCall)
        Me.grpTestCalls.Controls.Add(Me.lblDiallerTimeTillNextTestCall)
        resources.ApplyResources(Me.grpTestCalls, "grpTestCalls")
        Me.grpTestCalls.Name = "grpTestCalls"
        Me.grpTestCalls.TabStop = False
        '
        'txtDiallerTestCallInterval
        '
        resources.ApplyResources(Me.txtDiallerTestCallInterval, "txtDiallerTestCallInterval")
        Me.txtDiallerTestCallInterval.Name = "txtDiallerTestCallInterval"
        '
        'lblDiallerTestCallInterval
        '
        Me.lblDiallerTestCallInterval.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblDiallerTestCallInterval, "lblDiallerTestCallInterval")
        Me.lblDiallerTestCallInterval.Name = "lblDiallerTestCallInterval"
        '
        'txtDiallerTimeTillNextTestCall
        '
        resources.ApplyResources(Me.txtDiallerTimeTillNextTestCall, "txtDiallerTimeTillNextTestCall")
        Me.txtDiallerTimeTillNextTestCall.Name = "txtDiallerTimeTillNextTestCall"
        '
        'lblDiallerTimeTillNextTestCall
        '
        Me.lblDiallerTimeTillNextTestCall.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblDiallerTimeTillNextTestCall, "lblDiallerTimeTillNextTestCall")
        Me.lblDiallerTimeTillNextTestCall.Name = "lblDiallerTimeTillNextTestCall"
        '
        'txtDiallerPhoneNumber2
        '
        resources.ApplyResources(Me.txtDiallerPhoneNumber2, "txtDiallerPhoneNumber2")
        Me.txtDiallerPhoneNumber2.Name = "txtDiallerPhoneNumber2"
        '
        'chkDiallerReportForcedOpening
        '
        Me.chkDiallerReportForcedOpening.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDiallerReportForcedOpening, "chkDiallerReportForcedOpening")
        Me.chkDiallerReportForcedOpening.Name = "chkDiallerReportForcedOpening"
        Me.chkDiallerReportForcedOpening.UseVisualStyleBackColor = False
        '
        'lblDiallerPhoneNumber1
        '
        Me.lblDiallerPhoneNumber1.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblDiallerPhoneNumber1, "lblDiallerPhoneNumber1")
        Me.lblDiallerPhoneNumber1.Name = "lblDiallerPhoneNumber1"
        '
        'txtDiallerAudibleFormatPhoneNumber1
        '
        resources.ApplyResources(Me.txtDiallerAudibleFormatPhoneNumber1, "txtDiallerAudibleFormatPhoneNumber1")
        Me.txtDiallerAudibleFormatPhoneNumber1.Name = "txtDiallerAudibleFormatPhoneNumber1"
        '
        'lblDiallerClientAccountNumber
        '
        Me.lblDiallerClientAccountNumber.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblDiallerClientAccountNumber, "lblDiallerClientAccountNumber")
        Me.lblDiallerClientAccountNumber.Name = "lblDiallerClientAccountNumber"
        '
        'lblDiallerPhoneNumber2
        '
        Me.lblDiallerPhoneNumber2.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblDiallerPhoneNumber2, "lblDiallerPhoneNumber2")
        Me.lblDiallerPhoneNumber2.Name = "lblDiallerPhoneNumber2"
        '
        'chkDiallerEnableLineFaultMonitor
        '
        Me.chkDiallerEnableLineFaultMonitor.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDiallerEnableLineFaultMonitor, "chkDiallerEnableLineFaultMonitor")
        Me.chkDiallerEnableLineFaultMonitor.Name = "chkDiallerEnableLineFaultMonitor"
        Me.chkDiallerEnableLineFaultMonitor.UseVisualStyleBackColor = False
        '
        'chkDiallerReportSupervision
        '
        Me.chkDiallerReportSupervision.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDiallerReportSupervision, "chkDiallerReportSupervision")
        Me.chkDiallerReportSupervision.Name = "chkDiallerReportSupervision"
        Me.chkDiallerReportSupervision.UseVisualStyleBackColor = False
        '
        'chkDiallerReportOpenClose
        '
        Me.chkDiallerReportOpenClose.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDiallerReportOpenClose, "chkDiallerReportOpenClose")
        Me.chkDiallerReportOpenClose.Name = "chkDiallerReportOpenClose"
        Me.chkDiallerReportOpenClose.UseVisualStyleBackColor = False
        '
        'txtDiallerAudibleFormatPhoneNumber2
        '
        resources.ApplyResources(Me.txtDiallerAudibleFormatPhoneNumber2, "txtDiallerAudibleFormatPhoneNumber2")
        Me.txtDiallerAudibleFormatPhoneNumber2.Name = "txtDiallerAudibleFormatPhoneNumber2"
        '
        'lblDiallerDiallingMethod
        '
        Me.lblDiallerDiallingMethod.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblDiallerDiallingMethod, "lblDiallerDiallingMethod")
        Me.lblDiallerDiallingMethod.Name = "lblDiallerDiallingMethod"
        '
        'lblDiallerZoneRestoral
        '
        Me.lblDiallerZoneRestoral.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblDiallerZoneRestoral, "lblDiallerZoneRestoral")
        Me.lblDiallerZoneRestoral.Name = "lblDiallerZoneRestoral"
        '
        'lblDiallerRingsRequired
        '
        Me.lblDiallerRingsRequired.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblDiallerRingsRequired, "lblDiallerRingsRequired")
        Me.lblDiallerRingsRequired.Name = "lblDiallerRingsRequired"
        '
        'chkDiallerDialWithDialTone
        '
        Me.chkDiallerDialWithDialTone.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDiallerDialWithDialTone, "chkDiallerDialWithDialTone")
        Me.chkDiallerDialWithDialTone.Name = "chkDiallerDialWithDialTone"
        Me.chkDiallerDialWithDialTone.UseVisualStyleBackColor = False
        '
        'chkDiallerDisable
        '
        Me.chkDiallerDisable.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDiallerDisable, "chkDiallerDisable")
        Me.chkDiallerDisable.Name = "chkDiallerDisable"
        Me.chkDiallerDisable.UseVisualStyleBackColor = False
        '
        'lblDiallerAudibleFormatPhoneNumber1
        '
        Me.lblDiallerAudibleFormatPhoneNumber1.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblDiallerAudibleFormatPhoneNumber1, "lblDiallerAudibleFormatPhoneNumber1")
        Me.lblDiallerAudibleFormatPhoneNumber1.Name = "lblDiallerAudibleFormatPhoneNumber1"
        '
        'lblDiallerAudibleFormatPhoneNumber2
        '
        Me.lblDiallerAudibleFormatPhoneNumber2.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblDiallerAudibleFormatPhoneNumber2, "lblDiallerAudibleFormatPhoneNumber2")
        Me.lblDiallerAudibleFormatPhoneNumber2.Name = "lblDiallerAudibleFormatPhoneNumber2"
        '
        'pageR8_R16Dialler
        '
        Me.Controls.Add(Me.grpReportRestores)
        Me.Controls.Add(Me.grpReportAlarms)
        Me.Controls.Add(Me.txtDiallerClientAccountNumber)
        Me.Controls.Add(Me.txtDiallerRingsRequired)
        Me.Controls.Add(Me.txtDiallerPhoneNumber1)
        Me.Controls.Add(Me.grpRemote)
        Me.Controls.Add(Me.cboDiallerDiallingMethod)
        Me.Controls.Add(Me.cboDiallerZoneRestoral)
        Me.Controls.Add(Me.grpTestCalls)
        Me.Controls.Add(Me.txtDiallerPhoneNumber2)
        Me.Controls.Add(Me.chkDiallerReportForcedOpening)
        Me.Controls.Add(Me.lblDiallerPhoneNumber1)
        Me.Controls.Add(Me.txtDiallerAudibleFormatPhoneNumber1)
        Me.Controls.Add(Me.lblDiallerClientAccountNumber)
        Me.Controls.Add(Me.lblDiallerPhoneNumber2)
        Me.Controls.Add(Me.chkDiallerEnableLineFaultMonitor)
        Me.Controls.Add(Me.chkDiallerReportSupervision)
        Me.Controls.Add(Me.chkDiallerReportOpenClose)
        Me.Controls.Add(Me.txtDiallerAudibleFormatPhoneNumber2)
        Me.Controls.Add(Me.lblDiallerDiallingMethod)
        Me.Controls.Add(Me.lblDiallerZoneRestoral)
        Me.Controls.Add(Me.lblDiallerRingsRequired)
        Me.Controls.Add(Me.chkDiallerDialWithDialTone)
        Me.Controls.Add(Me.chkDiallerDisable)
        Me.Controls.Add(Me.lblDiallerAudibleFormatPhoneNumber1)
        Me.Controls.Add(Me.lblDiallerAudibleFormatPhoneNumber2)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Name = "pageR8_R16Dialler"
        resources.ApplyResources(Me, "$this")
        Me.grpReportRestores.ResumeLayout(False)
        Me.grpReportAlarms.ResumeLayout(False)
        Me.grpRemote.ResumeLayout(False)
        Me.grpTestCalls.ResumeLayout(False)
        Me.grpTestCalls.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
