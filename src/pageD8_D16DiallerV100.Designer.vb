<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pageD8_D16DiallerV100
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pageD8_D16DiallerV100))
        Me.txtDiallerTimeBeforeNextTestCall = New System.Windows.Forms.TextBox()
        Me.lblDiallerTestCallInterval = New System.Windows.Forms.Label()
        Me.txtDiallerTestCallInterval = New System.Windows.Forms.TextBox()
        Me.chkDiallerTestCallEnabled = New System.Windows.Forms.CheckBox()
        Me.lblDiallerTimeBeforeNextTestCall = New System.Windows.Forms.Label()
        Me.chkDiallerReportArea1OpenClose = New System.Windows.Forms.CheckBox()
        Me.chkDiallerReportArea2OpenClose = New System.Windows.Forms.CheckBox()
        Me.chkP89E7E = New System.Windows.Forms.CheckBox()
        Me.chkDiallerEnableLineFaultMonitor = New System.Windows.Forms.CheckBox()
        Me.chkDiallerEnableSwingerShutdown = New System.Windows.Forms.CheckBox()
        Me.chkP89E3E = New System.Windows.Forms.CheckBox()
        Me.chkDiallerReportDelayedMainsFail = New System.Windows.Forms.CheckBox()
        Me.chkDiallerReportAutoExclude = New System.Windows.Forms.CheckBox()
        Me.chkDiallerReportManualExclude = New System.Windows.Forms.CheckBox()
        Me.chkDiallerReportDelayClosing = New System.Windows.Forms.CheckBox()
        Me.chkDiallerReportForcedOpening = New System.Windows.Forms.CheckBox()
        Me.chkDialler2secStrobeOnKissoff = New System.Windows.Forms.CheckBox()
        Me.chkDialler2secSirenOnKissoff = New System.Windows.Forms.CheckBox()
        Me.chkDiallerDial4Attempts = New System.Windows.Forms.CheckBox()
        Me.chkP87E2E = New System.Windows.Forms.CheckBox()
        Me.chkDiallerDialAlternativeNumber = New System.Windows.Forms.CheckBox()
        Me.cboDiallerZoneRestoral = New System.Windows.Forms.ComboBox()
        Me.lblDiallerZoneRestoral = New System.Windows.Forms.Label()
        Me.txtDiallerAccountNumber2 = New System.Windows.Forms.TextBox()
        Me.txtDiallerAccountNumber1 = New System.Windows.Forms.TextBox()
        Me.txtDiallerContactIDTestCallsPhoneNumber = New System.Windows.Forms.TextBox()
        Me.txtDiallerContactIDPhoneNumber2 = New System.Windows.Forms.TextBox()
        Me.txtDiallerContactIDPhoneNumber1 = New System.Windows.Forms.TextBox()
        Me.lblDiallerAccountNumber2 = New System.Windows.Forms.Label()
        Me.lblDiallerAccountNumber1 = New System.Windows.Forms.Label()
        Me.lblDiallerContactIDTestCallsPhoneNumber = New System.Windows.Forms.Label()
        Me.lblDiallerContactIDPhoneNumber2 = New System.Windows.Forms.Label()
        Me.lblDiallerContactIDPhoneNumber1 = New System.Windows.Forms.Label()
        Me.chkDiallerMasterCodeClearsDialAttempts = New System.Windows.Forms.CheckBox()
        Me.grpP88E = New System.Windows.Forms.GroupBox()
        Me.grpP89E = New System.Windows.Forms.GroupBox()
        Me.chkP89E8E = New System.Windows.Forms.CheckBox()
        Me.grpP87E = New System.Windows.Forms.GroupBox()
        Me.chkP87E8E = New System.Windows.Forms.CheckBox()
        Me.chkDiallerEnableReportingSMS = New System.Windows.Forms.CheckBox()
        Me.chkP87E7E = New System.Windows.Forms.CheckBox()
        Me.chkchkP87E6E = New System.Windows.Forms.CheckBox()
        Me.chkchkP87E5E = New System.Windows.Forms.CheckBox()
        Me.lblNotePause = New System.Windows.Forms.Label()
        Me.txtDiallerSMSPhoneNumber5 = New System.Windows.Forms.TextBox()
        Me.lblDiallerSMSPhoneNumber5 = New System.Windows.Forms.Label()
        Me.txtDiallerSMSPhoneNumber4 = New System.Windows.Forms.TextBox()
        Me.lblDiallerSMSPhoneNumber4 = New System.Windows.Forms.Label()
        Me.txtDiallerSMSPhoneNumber3 = New System.Windows.Forms.TextBox()
        Me.lblDiallerSMSPhoneNumber3 = New System.Windows.Forms.Label()
        Me.txtDiallerSMSPhoneNumber2 = New System.Windows.Forms.TextBox()
        Me.lblDiallerSMSPhoneNumber2 = New System.Windows.Forms.Label()
        Me.txtDiallerSMSPhoneNumber1 = New System.Windows.Forms.TextBox()
        Me.lblDiallerSMSPhoneNumber1 = New System.Windows.Forms.Label()
        Me.txtDiallerSMSPhoneNumber10 = New System.Windows.Forms.TextBox()
        Me.lblDiallerSMSPhoneNumber10 = New System.Windows.Forms.Label()
        Me.txtDiallerSMSPhoneNumber9 = New System.Windows.Forms.TextBox()
        Me.lblDiallerSMSPhoneNumber9 = New System.Windows.Forms.Label()
        Me.txtDiallerSMSPhoneNumber8 = New System.Windows.Forms.TextBox()
        Me.lblDiallerSMSPhoneNumber8 = New System.Windows.Forms.Label()
        Me.txtDiallerSMSPhoneNumber7 = New System.Windows.Forms.TextBox()
        Me.lblDiallerSMSPhoneNumber7 = New System.Windows.Forms.Label()
        Me.txtDiallerSMSPhoneNumber6 = New System.Windows.Forms.TextBox()
        Me.lblDiallerSMSPhoneNumber6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.grpP194E = New System.Windows.Forms.GroupBox()
        Me.chkP194E8E = New System.Windows.Forms.CheckBox()
        Me.chkP194E7E = New System.Windows.Forms.CheckBox()
        Me.chkP194E5E = New System.Windows.Forms.CheckBox()
        Me.chkP194E4E = New System.Windows.Forms.CheckBox()
        Me.chkP194E3E = New System.Windows.Forms.CheckBox()
        Me.chkDiallerSendArea2OpenCloseSMSReports = New System.Windows.Forms.CheckBox()
        Me.chkP194E6E = New System.Windows.Forms.CheckBox()
        Me.chkDiallerSendArea1OpenCloseSMSReports = New System.Windows.Forms.CheckBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.cboDiallerReportingFormat = New System.Windows.Forms.ComboBox()
        Me.lblDiallerReportingFormat = New System.Windows.Forms.Label()
        Me.cboDiallerIPPollTimeInterval = New System.Windows.Forms.ComboBox()
        Me.lblDiallerIPPollTimeInterval = New System.Windows.Forms.Label()
        Me.grpP88E.SuspendLayout()
        Me.grpP89E.SuspendLayout()
        Me.grpP87E.SuspendLayout()
        Me.grpP194E.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtDiallerTimeBeforeNextTestCall
        '
        resources.ApplyResources(Me.txtDiallerTimeBeforeNextTestCall, "txtDiallerTimeBeforeNextTestCall")
        Me.txtDiallerTimeBeforeNextTestCall.Name = "txtDiallerTimeBeforeNextTestCall"
        '
        'lblDiallerTestCallInterval
        '
        resources.ApplyResources(Me.lblDiallerTestCallInterval, "lblDiallerTestCallInterval")
        Me.lblDiallerTestCallInterval.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerTestCallInterval.Name = "lblDiallerTestCallInterval"
        '
        'txtDiallerTestCallInterval
        '
        resources.ApplyResources(Me.txtDiallerTestCallInterval, "txtDiallerTestCallInterval")
        Me.txtDiallerTestCallInterval.Name = "txtDiallerTestCallInterval"
        '
        'chkDiallerTestCallEnabled
        '
        resources.ApplyResources(Me.chkDiallerTestCallEnabled, "chkDiallerTestCallEnabled")
        Me.chkDiallerTestCallEnabled.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerTestCallEnabled.Name = "chkDiallerTestCallEnabled"
        Me.chkDiallerTestCallEnabled.UseVisualStyleBackColor = False
        '
        'lblDiallerTimeBeforeNextTestCall
        '
        resources.ApplyResources(Me.lblDiallerTimeBeforeNextTestCall, "lblDiallerTimeBeforeNextTestCall")
        Me.lblDiallerTimeBeforeNextTestCall.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerTimeBeforeNextTestCall.Name = "lblDiallerTimeBeforeNextTestCall"
        '
        'chkDiallerReportArea1OpenClose
        '
        resources.ApplyResources(Me.chkDiallerReportArea1OpenClose, "chkDiallerReportArea1OpenClose")
        Me.chkDiallerReportArea1OpenClose.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerReportArea1OpenClose.Name = "chkDiallerReportArea1OpenClose"
        Me.chkDiallerReportArea1OpenClose.UseVisualStyleBackColor = False
        '
        'chkDiallerReportArea2OpenClose
        '
        resources.ApplyResources(Me.chkDiallerReportArea2OpenClose, "chkDiallerReportArea2OpenClose")
        Me.chkDiallerReportArea2OpenClose.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerReportArea2OpenClose.Name = "chkDiallerReportArea2OpenClose"
        Me.chkDiallerReportArea2OpenClose.UseVisualStyleBackColor = False
        '
        'chkP89E7E
        '
        resources.ApplyResources(Me.chkP89E7E, "chkP89E7E")
        Me.chkP89E7E.BackColor = System.Drawing.SystemColors.Control
        Me.chkP89E7E.Name = "chkP89E7E"
        Me.chkP89E7E.UseVisualStyleBackColor = False
        '
        'chkDiallerEnableLineFaultMonitor
        '
        resources.ApplyResources(Me.chkDiallerEnableLineFaultMonitor, "chkDiallerEnableLineFaultMonitor")
        Me.chkDiallerEnableLineFaultMonitor.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerEnableLineFaultMonitor.Name = "chkDiallerEnableLineFaultMonitor"
        Me.chkDiallerEnableLineFaultMonitor.UseVisualStyleBackColor = False
        '
        'chkDiallerEnableSwingerShutdown
        '
        resources.ApplyResources(Me.chkDiallerEnableSwingerShutdown, "chkDiallerEnableSwingerShutdown")
        Me.chkDiallerEnableSwingerShutdown.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerEnableSwingerShutdown.Name = "chkDiallerEnableSwingerShutdown"
        Me.chkDiallerEnableSwingerShutdown.UseVisualStyleBackColor = False
        '
        'chkP89E3E
        '
        resources.ApplyResources(Me.chkP89E3E, "chkP89E3E")
        Me.chkP89E3E.BackColor = System.Drawing.SystemColors.Control
        Me.chkP89E3E.Name = "chkP89E3E"
        Me.chkP89E3E.UseVisualStyleBackColor = False
        '
        'chkDiallerReportDelayedMainsFail
        '
        resources.ApplyResources(Me.chkDiallerReportDelayedMainsFail, "chkDiallerReportDelayedMainsFail")
        Me.chkDiallerReportDelayedMainsFail.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerReportDelayedMainsFail.Name = "chkDiallerReportDelayedMainsFail"
        Me.chkDiallerReportDelayedMainsFail.UseVisualStyleBackColor = False
        '
        'chkDiallerReportAutoExclude
        '
        resources.ApplyResources(Me.chkDiallerReportAutoExclude, "chkDiallerReportAutoExclude")
        Me.chkDiallerReportAutoExclude.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerReportAutoExclude.Name = "chkDiallerReportAutoExclude"
        Me.chkDiallerReportAutoExclude.UseVisualStyleBackColor = False
        '
        'chkDiallerReportManualExclude
        '
        resources.ApplyResources(Me.chkDiallerReportManualExclude, "chkDiallerReportManualExclude")
        Me.chkDiallerReportManualExclude.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerReportManualExclude.Name = "chkDiallerReportManualExclude"
        Me.chkDiallerReportManualExclude.UseVisualStyleBackColor = False
        '
        'chkDiallerReportDelayClosing
        '
        resources.ApplyResources(Me.chkDiallerReportDelayClosing, "chkDiallerReportDelayClosing")
        Me.chkDiallerReportDelayClosing.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerReportDelayClosing.Name = "chkDiallerReportDelayClosing"
        Me.chkDiallerReportDelayClosing.UseVisualStyleBackColor = False
        '
        'chkDiallerReportForcedOpening
        '
        resources.ApplyResources(Me.chkDiallerReportForcedOpening, "chkDiallerReportForcedOpening")
        Me.chkDiallerReportForcedOpening.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerReportForcedOpening.Name = "chkDiallerReportForcedOpening"
        Me.chkDiallerReportForcedOpening.UseVisualStyleBackColor = False
        '
        'chkDialler2secStrobeOnKissoff
        '
        resources.ApplyResources(Me.chkDialler2secStrobeOnKissoff, "chkDialler2secStrobeOnKissoff")
        Me.chkDialler2secStrobeOnKissoff.BackColor = System.Drawing.SystemColors.Control
        Me.chkDialler2secStrobeOnKissoff.Name = "chkDialler2secStrobeOnKissoff"
        Me.chkDialler2secStrobeOnKissoff.UseVisualStyleBackColor = False
        '
        'chkDialler2secSirenOnKissoff
        '
        resources.ApplyResources(Me.chkDialler2secSirenOnKissoff, "chkDialler2secSirenOnKissoff")
        Me.chkDialler2secSirenOnKissoff.BackColor = System.Drawing.SystemColors.Control
        Me.chkDialler2secSirenOnKissoff.Name = "chkDialler2secSirenOnKissoff"
        Me.chkDialler2secSirenOnKissoff.UseVisualStyleBackColor = False
        '
        'chkDiallerDial4Attempts
        '
        resources.ApplyResources(Me.chkDiallerDial4Attempts, "chkDiallerDial4Attempts")
        Me.chkDiallerDial4Attempts.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerDial4Attempts.Name = "chkDiallerDial4Attempts"
        Me.chkDiallerDial4Attempts.UseVisualStyleBackColor = False
        '
        'chkP87E2E
        '
        resources.ApplyResources(Me.chkP87E2E, "chkP87E2E")
        Me.chkP87E2E.BackColor = System.Drawing.SystemColors.Control
        Me.chkP87E2E.Name = "chkP87E2E"
        Me.chkP87E2E.UseVisualStyleBackColor = False
        '
        'chkDiallerDialAlternativeNumber
        '
        resources.ApplyResources(Me.chkDiallerDialAlternativeNumber, "chkDiallerDialAlternativeNumber")
        Me.chkDiallerDialAlternativeNumber.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerDialAlternativeNumber.Name = "chkDiallerDialAlternativeNumber"
        Me.chkDiallerDialAlternativeNumber.UseVisualStyleBackColor = False
        '
        'cboDiallerZoneRestoral
        '
        Me.cboDiallerZoneRestoral.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboDiallerZoneRestoral, "cboDiallerZoneRestoral")
        Me.cboDiallerZoneRestoral.Name = "cboDiallerZoneRestoral"
        '
        'lblDiallerZoneRestoral
        '
        resources.ApplyResources(Me.lblDiallerZoneRestoral, "lblDiallerZoneRestoral")
        Me.lblDiallerZoneRestoral.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerZoneRestoral.Name = "lblDiallerZoneRestoral"
        '
        'txtDiallerAccountNumber2
        '
        Me.txtDiallerAccountNumber2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        resources.ApplyResources(Me.txtDiallerAccountNumber2, "txtDiallerAccountNumber2")
        Me.txtDiallerAccountNumber2.Name = "txtDiallerAccountNumber2"
        '
        'txtDiallerAccountNumber1
        '
        Me.txtDiallerAccountNumber1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        resources.ApplyResources(Me.txtDiallerAccountNumber1, "txtDiallerAccountNumber1")
        Me.txtDiallerAccountNumber1.Name = "txtDiallerAccountNumber1"
        '
        'txtDiallerContactIDTestCallsPhoneNumber
        '
        resources.ApplyResources(Me.txtDiallerContactIDTestCallsPhoneNumber, "txtDiallerContactIDTestCallsPhoneNumber")
        Me.txtDiallerContactIDTestCallsPhoneNumber.Name = "txtDiallerContactIDTestCallsPhoneNumber"
        '
        'txtDiallerContactIDPhoneNumber2
        '
        resources.ApplyResources(Me.txtDiallerContactIDPhoneNumber2, "txtDiallerContactIDPhoneNumber2")
        Me.txtDiallerContactIDPhoneNumber2.Name = "txtDiallerContactIDPhoneNumber2"
        '
        'txtDiallerContactIDPhoneNumber1
        '
        resources.ApplyResources(Me.txtDiallerContactIDPhoneNumber1, "txtDiallerContactIDPhoneNumber1")
        Me.txtDiallerContactIDPhoneNumber1.Name = "txtDiallerContactIDPhoneNumber1"
        '
        'lblDiallerAccountNumber2
        '
        resources.ApplyResources(Me.lblDiallerAccountNumber2, "lblDiallerAccountNumber2")
        Me.lblDiallerAccountNumber2.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerAccountNumber2.Name = "lblDiallerAccountNumber2"
        '
        'lblDiallerAccountNumber1
        '
        resources.ApplyResources(Me.lblDiallerAccountNumber1, "lblDiallerAccountNumber1")
        Me.lblDiallerAccountNumber1.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerAccountNumber1.Name = "lblDiallerAccountNumber1"
        '
        'lblDiallerContactIDTestCallsPhoneNumber
        '
        resources.ApplyResources(Me.lblDiallerContactIDTestCallsPhoneNumber, "lblDiallerContactIDTestCallsPhoneNumber")
        Me.lblDiallerContactIDTestCallsPhoneNumber.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerContactIDTestCallsPhoneNumber.Name = "lblDiallerContactIDTestCallsPhoneNumber"
        '
        'lblDiallerContactIDPhoneNumber2
        '
        resources.ApplyResources(Me.lblDiallerContactIDPhoneNumber2, "lblDiallerContactIDPhoneNumber2")
        Me.lblDiallerContactIDPhoneNumber2.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerContactIDPhoneNumber2.Name = "lblDiallerContactIDPhoneNumber2"
        '
        'lblDiallerContactIDPhoneNumber1
        '
        resources.ApplyResources(Me.lblDiallerContactIDPhoneNumber1, "lblDiallerContactIDPhoneNumber1")
        Me.lblDiallerContactIDPhoneNumber1.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerContactIDPhoneNumber1.Name = "lblDiallerContactIDPhoneNumber1"
        '
        'chkDiallerMasterCodeClearsDialAttempts
        '
        resources.ApplyResources(Me.chkDiallerMasterCodeClearsDialAttempts, "chkDiallerMasterCodeClearsDialAttempts")
        Me.chkDiallerMasterCodeClearsDialAttempts.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerMasterCodeClearsDialAttempts.Name = "chkDiallerMasterCodeClearsDialAttempts"
        Me.chkDiallerMasterCodeClearsDialAttempts.UseVisualStyleBackColor = False
        '
        'grpP88E
        '
        Me.grpP88E.Controls.Add(Me.chkDiallerReportAutoExclude)
        Me.grpP88E.Controls.Add(Me.chkDiallerReportManualExclude)
        Me.grpP88E.Controls.Add(Me.chkDiallerReportDelayClosing)
        Me.grpP88E.Controls.Add(Me.chkDiallerReportForcedOpening)
        Me.grpP88E.Controls.Add(Me.chkDialler2secStrobeOnKissoff)
        Me.grpP88E.Controls.Add(Me.chkDialler2secSirenOnKissoff)
        Me.grpP88E.Controls.Add(Me.chkDiallerReportArea1OpenClose)
        Me.grpP88E.Controls.Add(Me.chkDiallerReportArea2OpenClose)
        resources.ApplyResources(Me.grpP88E, "grpP88E")
        Me.grpP88E.Name = "grpP88E"
        Me.grpP88E.TabStop = False
        '
        'grpP89E
        '
        Me.grpP89E.Controls.Add(Me.chkP89E8E)
        Me.grpP89E.Controls.Add(Me.chkP89E7E)
        Me.grpP89E.Controls.Add(Me.chkDiallerEnableLineFaultMonitor)
        Me.grpP89E.Controls.Add(Me.chkDiallerEnableSwingerShutdown)
        Me.grpP89E.Controls.Add(Me.chkP89E3E)
        Me.grpP89E.Controls.Add(Me.chkDiallerReportDelayedMainsFail)
        Me.grpP89E.Controls.Add(Me.chkDiallerMasterCodeClearsDialAttempts)
        Me.grpP89E.Controls.Add(Me.chkDiallerTestCallEnabled)
        resources.ApplyResources(Me.grpP89E, "grpP89E")
        Me.grpP89E.Name = "grpP89E"
        Me.grpP89E.TabStop = False
        '
        'chkP89E8E
        '
        resources.ApplyResources(Me.chkP89E8E, "chkP89E8E")
        Me.chkP89E8E.BackColor = System.Drawing.SystemColors.Control
        Me.chkP89E8E.Name = "chkP89E8E"
        Me.chkP89E8E.UseVisualStyleBackColor = False
        '
        'grpP87E
        '
        Me.grpP87E.Controls.Add(Me.chkP87E8E)
        Me.grpP87E.Controls.Add(Me.chkDiallerEnableReportingSMS)
        Me.grpP87E.Controls.Add(Me.chkP87E7E)
        Me.grpP87E.Controls.Add(Me.chkchkP87E6E)
        Me.grpP87E.Controls.Add(Me.chkchkP87E5E)
        Me.grpP87E.Controls.Add(Me.chkDiallerDial4Attempts)
        Me.grpP87E.Controls.Add(Me.chkP87E2E)
        Me.grpP87E.Controls.Add(Me.chkDiallerDialAlternativeNumber)
        resources.ApplyResources(Me.grpP87E, "grpP87E")
        Me.grpP87E.Name = "grpP87E"
        Me.grpP87E.TabStop = False
        '
        'chkP87E8E
        '
        resources.ApplyResources(Me.chkP87E8E, "chkP87E8E")
        Me.chkP87E8E.BackColor = System.Drawing.SystemColors.Control
        Me.chkP87E8E.Name = "chkP87E8E"
        Me.chkP87E8E.UseVisualStyleBackColor = False
        '
        'chkDiallerEnableReportingSMS
        '
        resources.ApplyResources(Me.chkDiallerEnableReportingSMS, "chkDiallerEnableReportingSMS")
        Me.chkDiallerEnableReportingSMS.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerEnableReportingSMS.Name = "chkDiallerEnableReportingSMS"
        Me.chkDiallerEnableReportingSMS.UseVisualStyleBackColor = False
        '
        'chkP87E7E
        '
        resources.ApplyResources(Me.chkP87E7E, "chkP87E7E")
        Me.chkP87E7E.BackColor = System.Drawing.SystemColors.Control
        Me.chkP87E7E.Name = "chkP87E7E"
        Me.chkP87E7E.UseVisualStyleBackColor = False
        '
        'chkchkP87E6E
        '
        resources.ApplyResources(Me.chkchkP87E6E, "chkchkP87E6E")
        Me.chkchkP87E6E.BackColor = System.Drawing.SystemColors.Control
        Me.chkchkP87E6E.Name = "chkchkP87E6E"
        Me.chkchkP87E6E.UseVisualStyleBackColor = False
        '
        'chkchkP87E5E
        '
        resources.ApplyResources(Me.chkchkP87E5E, "chkchkP87E5E")
        Me.chkchkP87E5E.BackColor = System.Drawing.SystemColors.Control
        Me.chkchkP87E5E.Name = "chkchkP87E5E"
        Me.chkchkP87E5E.UseVisualStyleBackColor = False
        '
        'lblNotePause
        '
        resources.ApplyResources(Me.lblNotePause, "lblNotePause")
        Me.lblNotePause.Name = "lblNotePause"
        '
        'txtDiallerSMSPhoneNumber5
        '
        resources.ApplyResources(Me.txtDiallerSMSPhoneNumber5, "txtDiallerSMSPhoneNumber5")
        Me.txtDiallerSMSPhoneNumber5.Name = "txtDiallerSMSPhoneNumber5"
        '
        'lblDiallerSMSPhoneNumber5
        '
        resources.ApplyResources(Me.lblDiallerSMSPhoneNumber5, "lblDiallerSMSPhoneNumber5")
        Me.lblDiallerSMSPhoneNumber5.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerSMSPhoneNumber5.Name = "lblDiallerSMSPhoneNumber5"
        '
        'txtDiallerSMSPhoneNumber4
        '
        resources.ApplyResources(Me.txtDiallerSMSPhoneNumber4, "txtDiallerSMSPhoneNumber4")
        Me.txtDiallerSMSPhoneNumber4.Name = "txtDiallerSMSPhoneNumber4"
        '
        'lblDiallerSMSPhoneNumber4
        '
        resources.ApplyResources(Me.lblDiallerSMSPhoneNumber4, "lblDiallerSMSPhoneNumber4")
        Me.lblDiallerSMSPhoneNumber4.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerSMSPhoneNumber4.Name = "lblDiallerSMSPhoneNumber4"
        '
        'txtDiallerSMSPhoneNumber3
        '
        resources.ApplyResources(Me.txtDiallerSMSPhoneNumber3, "txtDiallerSMSPhoneNumber3")
        Me.txtDiallerSMSPhoneNumber3.Name = "txtDiallerSMSPhoneNumber3"
        '
        'lblDiallerSMSPhoneNumber3
        '
        resources.ApplyResources(Me.lblDiallerSMSPhoneNumber3, "lblDiallerSMSPhoneNumber3")
        Me.lblDiallerSMSPhoneNumber3.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerSMSPhoneNumber3.Name = "lblDiallerSMSPhoneNumber3"
        '
        'txtDiallerSMSPhoneNumber2
        '
        resources.ApplyResources(Me.txtDiallerSMSPhoneNumber2, "txtDiallerSMSPhoneNumber2")
        Me.txtDiallerSMSPhoneNumber2.Name = "txtDiallerSMSPhoneNumber2"
        '
        'lblDiallerSMSPhoneNumber2
        '
        resources.ApplyResources(Me.lblDiallerSMSPhoneNumber2, "lblDiallerSMSPhoneNumber2")
        Me.lblDiallerSMSPhoneNumber2.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerSMSPhoneNumber2.Name = "lblDiallerSMSPhoneNumber2"
        '
        'txtDiallerSMSPhoneNumber1
        '
        resources.ApplyResources(Me.txtDiallerSMSPhoneNumber1, "txtDiallerSMSPhoneNumber1")
        Me.txtDiallerSMSPhoneNumber1.Name = "txtDiallerSMSPhoneNumber1"
        '
        'lblDiallerSMSPhoneNumber1
        '
        resources.ApplyResources(Me.lblDiallerSMSPhoneNumber1, "lblDiallerSMSPhoneNumber1")
        Me.lblDiallerSMSPhoneNumber1.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerSMSPhoneNumber1.Name = "lblDiallerSMSPhoneNumber1"
        '
        'txtDiallerSMSPhoneNumber10
        '
        resources.ApplyResources(Me.txtDiallerSMSPhoneNumber10, "txtDiallerSMSPhoneNumber10")
        Me.txtDiallerSMSPhoneNumber10.Name = "txtDiallerSMSPhoneNumber10"
        '
        'lblDiallerSMSPhoneNumber10
        '
        resources.ApplyResources(Me.lblDiallerSMSPhoneNumber10, "lblDiallerSMSPhoneNumber10")
        Me.lblDiallerSMSPhoneNumber10.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerSMSPhoneNumber10.Name = "lblDiallerSMSPhoneNumber10"
        '
        'txtDiallerSMSPhoneNumber9
        '
        resources.ApplyResources(Me.txtDiallerSMSPhoneNumber9, "txtDiallerSMSPhoneNumber9")
        Me.txtDiallerSMSPhoneNumber9.Name = "txtDiallerSMSPhoneNumber9"
        '
        'lblDiallerSMSPhoneNumber9
        '
        resources.ApplyResources(Me.lblDiallerSMSPhoneNumber9, "lblDiallerSMSPhoneNumber9")
        Me.lblDiallerSMSPhoneNumber9.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerSMSPhoneNumber9.Name = "lblDiallerSMSPhoneNumber9"
        '
        'txtDiallerSMSPhoneNumber8
        '
        resources.ApplyResources(Me.txtDiallerSMSPhoneNumber8, "txtDiallerSMSPhoneNumber8")
        Me.txtDiallerSMSPhoneNumber8.Name = "txtDiallerSMSPhoneNumber8"
        '
        'lblDiallerSMSPhoneNumber8
        '
        resources.ApplyResources(Me.lblDiallerSMSPhoneNumber8, "lblDiallerSMSPhoneNumber8")
        Me.lblDiallerSMSPhoneNumber8.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerSMSPhoneNumber8.Name = "lblDiallerSMSPhoneNumber8"
        '
        'txtDiallerSMSPhoneNumber7
        '
        resources.ApplyResources(Me.txtDiallerSMSPhoneNumber7, "txtDiallerSMSPhoneNumber7")
        Me.txtDiallerSMSPhoneNumber7.Name = "txtDiallerSMSPhoneNumber7"
        '
        'lblDiallerSMSPhoneNumber7
        '
        resources.ApplyResources(Me.lblDiallerSMSPhoneNumber7, "lblDiallerSMSPhoneNumber7")
        Me.lblDiallerSMSPhoneNumber7.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerSMSPhoneNumber7.Name = "lblDiallerSMSPhoneNumber7"
        '
        'txtDiallerSMSPhoneNumber6
        '
        resources.ApplyResources(Me.txtDiallerSMSPhoneNumber6, "txtDiallerSMSPhoneNumber6")
        Me.txtDiallerSMSPhoneNumber6.Name = "txtDiallerSMSPhoneNumber6"
        '
        'lblDiallerSMSPhoneNumber6
        '
        resources.ApplyResources(Me.lblDiallerSMSPhoneNumber6, "lblDiallerSMSPhoneNumber6")
        Me.lblDiallerSMSPhoneNumber6.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerSMSPhoneNumber6.Name = "lblDiallerSMSPhoneNumber6"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Name = "Label2"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Name = "Label3"
        '
        'grpP194E
        '
        Me.grpP194E.Controls.Add(Me.chkP194E8E)
        Me.grpP194E.Controls.Add(Me.chkP194E7E)
        Me.grpP194E.Controls.Add(Me.chkP194E5E)
        Me.grpP194E.Controls.Add(Me.chkP194E4E)
        Me.grpP194E.Controls.Add(Me.chkP194E3E)
        Me.grpP194E.Controls.Add(Me.chkDiallerSendArea2OpenCloseSMSReports)
        Me.grpP194E.Controls.Add(Me.chkP194E6E)
        Me.grpP194E.Controls.Add(Me.chkDiallerSendArea1OpenCloseSMSReports)
        resources.ApplyResources(Me.grpP194E, "grpP194E")
        Me.grpP194E.Name = "grpP194E"
        Me.grpP194E.TabStop = False
        '
        'chkP194E8E
        '
        resources.ApplyResources(Me.chkP194E8E, "chkP194E8E")
        Me.chkP194E8E.BackColor = System.Drawing.SystemColors.Control
        Me.chkP194E8E.Name = "chkP194E8E"
        Me.chkP194E8E.UseVisualStyleBackColor = False
        '
        'chkP194E7E
        '
        resources.ApplyResources(Me.chkP194E7E, "chkP194E7E")
        Me.chkP194E7E.BackColor = System.Drawing.SystemColors.Control
        Me.chkP194E7E.Name = "chkP194E7E"
        Me.chkP194E7E.UseVisualStyleBackColor = False
        '
        'chkP194E5E
        '
        resources.ApplyResources(Me.chkP194E5E, "chkP194E5E")
        Me.chkP194E5E.BackColor = System.Drawing.SystemColors.Control
        Me.chkP194E5E.Name = "chkP194E5E"
        Me.chkP194E5E.UseVisualStyleBackColor = False
        '
        'chkP194E4E
        '
        resources.ApplyResources(Me.chkP194E4E, "chkP194E4E")
        Me.chkP194E4E.BackColor = System.Drawing.SystemColors.Control
        Me.chkP194E4E.Name = "chkP194E4E"
        Me.chkP194E4E.UseVisualStyleBackColor = False
        '
        'chkP194E3E
        '
        resources.ApplyResources(Me.chkP194E3E, "chkP194E3E")
        Me.chkP194E3E.BackColor = System.Drawing.SystemColors.Control
        Me.chkP194E3E.Name = "chkP194E3E"
        Me.chkP194E3E.UseVisualStyleBackColor = False
        '
        'chkDiallerSendArea2OpenCloseSMSReports
        '
        resources.ApplyResources(Me.chkDiallerSendArea2OpenCloseSMSReports, "chkDiallerSendArea2OpenCloseSMSReports")
        Me.chkDiallerSendArea2OpenCloseSMSReports.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerSendArea2OpenCloseSMSReports.Name = "chkDiallerSendArea2OpenCloseSMSReports"
        Me.chkDiallerSendArea2OpenCloseSMSReports.UseVisualStyleBackColor = False
        '
        'chkP194E6E
        '
        resources.ApplyResources(Me.chkP194E6E, "chkP194E6E")
        Me.chkP194E6E.BackColor = System.Drawing.SystemColors.Control
        Me.chkP194E6E.Name = "chkP194E6E"
        Me.chkP194E6E.UseVisualStyleBackColor = False
        '
        'chkDiallerSendArea1OpenCloseSMSReports
        '
        resources.ApplyResources(Me.chkDiallerSendArea1OpenCloseSMSReports, "chkDiallerSendArea1OpenCloseSMSReports")
        Me.chkDiallerSendArea1OpenCloseSMSReports.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerSendArea1OpenCloseSMSReports.Name = "chkDiallerSendArea1OpenCloseSMSReports"
        Me.chkDiallerSendArea1OpenCloseSMSReports.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'cboDiallerReportingFormat
        '
        Me.cboDiallerReportingFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboDiallerReportingFormat, "cboDiallerReportingFormat")
        Me.cboDiallerReportingFormat.Name = "cboDiallerReportingFormat"
        '
        'lblDiallerReportingFormat
        '
        resources.ApplyResources(Me.lblDiallerReportingFormat, "lblDiallerReportingFormat")
        Me.lblDiallerReportingFormat.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerReportingFormat.Name = "lblDiallerReportingFormat"
        '
        'cboDiallerIPPollTimeInterval
        '
        Me.cboDiallerIPPollTimeInterval.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboDiallerIPPollTimeInterval, "cboDiallerIPPollTimeInterval")
        Me.cboDiallerIPPollTimeInterval.Name = "cboDiallerIPPollTimeInterval"
        '
        'lblDiallerIPPollTimeInterval
        '
        resources.ApplyResources(Me.lblDiallerIPPollTimeInterval, "lblDiallerIPPollTimeInterval")
        Me.lblDiallerIPPollTimeInterval.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerIPPollTimeInterval.Name = "lblDiallerIPPollTimeInterval"
        '
        'pageD8_D16DiallerV100
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.cboDiallerIPPollTimeInterval)
        Me.Controls.Add(Me.lblDiallerIPPollTimeInterval)
        Me.Controls.Add(Me.cboDiallerReportingFormat)
        Me.Controls.Add(Me.lblDiallerReportingFormat)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.grpP194E)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtDiallerSMSPhoneNumber10)
        Me.Controls.Add(Me.lblDiallerSMSPhoneNumber10)
        Me.Controls.Add(Me.txtDiallerSMSPhoneNumber9)
        Me.Controls.Add(Me.lblDiallerSMSPhoneNumber9)
        Me.Controls.Add(Me.txtDiallerSMSPhoneNumber8)
        Me.Controls.Add(Me.lblDiallerSMSPhoneNumber8)
        Me.Controls.Add(Me.txtDiallerSMSPhoneNumber7)
        Me.Controls.Add(Me.lblDiallerSMSPhoneNumber7)
        Me.Controls.Add(Me.txtDiallerSMSPhoneNumber6)
        Me.Controls.Add(Me.lblDiallerSMSPhoneNumber6)
        Me.Controls.Add(Me.txtDiallerSMSPhoneNumber5)
        Me.Controls.Add(Me.lblDiallerSMSPhoneNumber5)
        Me.Controls.Add(Me.txtDiallerSMSPhoneNumber4)
        Me.Controls.Add(Me.lblDiallerSMSPhoneNumber4)
        Me.Controls.Add(Me.txtDiallerSMSPhoneNumber3)
        Me.Controls.Add(Me.lblDiallerSMSPhoneNumber3)
        Me.Controls.Add(Me.txtDiallerSMSPhoneNumber2)
        Me.Controls.Add(Me.lblDiallerSMSPhoneNumber2)
        Me.Controls.Add(Me.txtDiallerSMSPhoneNumber1)
        Me.Controls.Add(Me.lblDiallerSMSPhoneNumber1)
        Me.Controls.Add(Me.lblNotePause)
        Me.Controls.Add(Me.grpP88E)
        Me.Controls.Add(Me.grpP87E)
        Me.Controls.Add(Me.grpP89E)
        Me.Controls.Add(Me.cboDiallerZoneRestoral)
        Me.Controls.Add(Me.lblDiallerZoneRestoral)
        Me.Controls.Add(Me.txtDiallerAccountNumber2)
        Me.Controls.Add(Me.txtDiallerAccountNumber1)
        Me.Controls.Add(Me.txtDiallerContactIDTestCallsPhoneNumber)
        Me.Controls.Add(Me.txtDiallerContactIDPhoneNumber2)
        Me.Controls.Add(Me.txtDiallerContactIDPhoneNumber1)
        Me.Controls.Add(Me.lblDiallerAccountNumber2)
        Me.Controls.Add(Me.lblDiallerAccountNumber1)
        Me.Controls.Add(Me.lblDiallerContactIDTestCallsPhoneNumber)
        Me.Controls.Add(Me.lblDiallerContactIDPhoneNumber2)
        Me.Controls.Add(Me.lblDiallerContactIDPhoneNumber1)
        Me.Controls.Add(Me.lblDiallerTestCallInterval)
        Me.Controls.Add(Me.lblDiallerTimeBeforeNextTestCall)
        Me.Controls.Add(Me.txtDiallerTestCallInterval)
        Me.Controls.Add(Me.txtDiallerTimeBeforeNextTestCall)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Name = "pageD8_D16DiallerV100"
        Me.grpP88E.ResumeLayout(False)
        Me.grpP88E.PerformLayout()
        Me.grpP89E.ResumeLayout(False)
        Me.grpP89E.PerformLayout()
        Me.grpP87E.ResumeLayout(False)
        Me.grpP87E.PerformLayout()
        Me.grpP194E.ResumeLayout(False)
        Me.grpP194E.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtDiallerTimeBeforeNextTestCall As System.Windows.Forms.TextBox
    Friend WithEvents lblDiallerTestCallInterval As System.Windows.Forms.Label
    Friend WithEvents txtDiallerTestCallInterval As System.Windows.Forms.TextBox
    Friend WithEvents chkDiallerTestCallEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents lblDiallerTimeBeforeNextTestCall As System.Windows.Forms.Label
    Friend WithEvents chkDiallerReportArea1OpenClose As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerReportArea2OpenClose As System.Windows.Forms.CheckBox
    Friend WithEvents chkP89E7E As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerEnableLineFaultMonitor As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerEnableSwingerShutdown As System.Windows.Forms.CheckBox
    Friend WithEvents chkP89E3E As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerReportDelayedMainsFail As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerReportAutoExclude As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerReportManualExclude As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerReportDelayClosing As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerReportForcedOpening As System.Windows.Forms.CheckBox
    Friend WithEvents chkDialler2secStrobeOnKissoff As System.Windows.Forms.CheckBox
    Friend WithEvents chkDialler2secSirenOnKissoff As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerDial4Attempts As System.Windows.Forms.CheckBox
    Friend WithEvents chkP87E2E As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerDialAlternativeNumber As System.Windows.Forms.CheckBox
    Friend WithEvents cboDiallerZoneRestoral As System.Windows.Forms.ComboBox
    Friend WithEvents lblDiallerZoneRestoral As System.Windows.Forms.Label
    Friend WithEvents txtDiallerAccountNumber2 As System.Windows.Forms.TextBox
    Friend WithEvents txtDiallerAccountNumber1 As System.Windows.Forms.TextBox
    Friend WithEvents txtDiallerContactIDTestCallsPhoneNumber As System.Windows.Forms.TextBox
    Friend WithEvents txtDiallerContactIDPhoneNumber2 As System.Windows.Forms.TextBox
    Friend WithEvents txtDiallerContactIDPhoneNumber1 As System.Windows.Forms.TextBox
    Friend WithEvents lblDiallerAccountNumber2 As System.Windows.Forms.Label
    Friend WithEvents lblDiallerAccountNumber1 As System.Windows.Forms.Label
    Friend WithEvents lblDiallerContactIDTestCallsPhoneNumber As System.Windows.Forms.Label
    Friend WithEvents lblDiallerContactIDPhoneNumber2 As System.Windows.Forms.Label
    Friend WithEvents lblDiallerContactIDPhoneNumber1 As System.Windows.Forms.Label
    Friend WithEvents chkDiallerMasterCodeClearsDialAttempts As System.Windows.Forms.CheckBox
    Friend WithEvents grpP88E As System.Windows.Forms.GroupBox
    Friend WithEvents grpP89E As System.Windows.Forms.GroupBox
    Friend WithEvents lblNotePause As System.Windows.Forms.Label
    Friend WithEvents chkP87E7E As System.Windows.Forms.CheckBox
    Friend WithEvents chkchkP87E6E As System.Windows.Forms.CheckBox
    Friend WithEvents chkchkP87E5E As System.Windows.Forms.CheckBox
    Friend WithEvents txtDiallerSMSPhoneNumber5 As System.Windows.Forms.TextBox
    Friend WithEvents lblDiallerSMSPhoneNumber5 As System.Windows.Forms.Label
    Friend WithEvents txtDiallerSMSPhoneNumber4 As System.Windows.Forms.TextBox
    Friend WithEvents lblDiallerSMSPhoneNumber4 As System.Windows.Forms.Label
    Friend WithEvents txtDiallerSMSPhoneNumber3 As System.Windows.Forms.TextBox
    Friend WithEvents lblDiallerSMSPhoneNumber3 As System.Windows.Forms.Label
    Friend WithEvents txtDiallerSMSPhoneNumber2 As System.Windows.Forms.TextBox
    Friend WithEvents lblDiallerSMSPhoneNumber2 As System.Windows.Forms.Label
    Friend WithEvents txtDiallerSMSPhoneNumber1 As System.Windows.Forms.TextBox
    Friend WithEvents lblDiallerSMSPhoneNumber1 As System.Windows.Forms.Label
    Friend WithEvents txtDiallerSMSPhoneNumber10 As System.Windows.Forms.TextBox
    Friend WithEvents lblDiallerSMSPhoneNumber10 As System.Windows.Forms.Label
    Friend WithEvents txtDiallerSMSPhoneNumber9 As System.Windows.Forms.TextBox
    Friend WithEvents lblDiallerSMSPhoneNumber9 As System.Windows.Forms.Label
    Friend WithEvents txtDiallerSMSPhoneNumber8 As System.Windows.Forms.TextBox
    Friend WithEvents lblDiallerSMSPhoneNumber8 As System.Windows.Forms.Label
    Friend WithEvents txtDiallerSMSPhoneNumber7 As System.Windows.Forms.TextBox
    Friend WithEvents lblDiallerSMSPhoneNumber7 As System.Windows.Forms.Label
    Friend WithEvents txtDiallerSMSPhoneNumber6 As System.Windows.Forms.TextBox
    Friend WithEvents lblDiallerSMSPhoneNumber6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chkP89E8E As System.Windows.Forms.CheckBox
    Friend WithEvents chkP87E8E As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerEnableReportingSMS As System.Windows.Forms.CheckBox
    Friend WithEvents grpP194E As System.Windows.Forms.GroupBox
    Friend WithEvents chkP194E8E As System.Windows.Forms.CheckBox
    Friend WithEvents chkP194E7E As System.Windows.Forms.CheckBox
    Friend WithEvents chkP194E5E As System.Windows.Forms.CheckBox
    Friend WithEvents chkP194E4E As System.Windows.Forms.CheckBox
    Friend WithEvents chkP194E3E As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerSendArea2OpenCloseSMSReports As System.Windows.Forms.CheckBox
    Friend WithEvents chkP194E6E As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerSendArea1OpenCloseSMSReports As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cboDiallerReportingFormat As System.Windows.Forms.ComboBox
    Friend WithEvents lblDiallerReportingFormat As System.Windows.Forms.Label
    Friend WithEvents cboDiallerIPPollTimeInterval As System.Windows.Forms.ComboBox
    Friend WithEvents lblDiallerIPPollTimeInterval As Label
    Friend WithEvents grpP87E As GroupBox
End Class
