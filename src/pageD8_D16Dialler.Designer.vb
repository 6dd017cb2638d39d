<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pageD8_D16Dialler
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pageD8_D16Dialler))
        Me.grpRemoteAccess = New System.Windows.Forms.GroupBox()
        Me.chkDiallerEnableAnswer1stCall = New System.Windows.Forms.CheckBox()
        Me.chkDiallerEnableRemoteOutputControl = New System.Windows.Forms.CheckBox()
        Me.chkDiallerEnableRemoteStatusReporting = New System.Windows.Forms.CheckBox()
        Me.chkDiallerEnableRemoteCallBack = New System.Windows.Forms.CheckBox()
        Me.chkDiallerEnableRemoteEventReporting = New System.Windows.Forms.CheckBox()
        Me.chkDiallerEnableRemoteDisarming = New System.Windows.Forms.CheckBox()
        Me.chkDiallerEnableRemoteArming = New System.Windows.Forms.CheckBox()
        Me.chkDiallerEnableRemoteUDload = New System.Windows.Forms.CheckBox()
        Me.txtDiallerTimeBeforeNextTestCall = New System.Windows.Forms.TextBox()
        Me.lblDiallerTestCallInterval = New System.Windows.Forms.Label()
        Me.txtDiallerTestCallInterval = New System.Windows.Forms.TextBox()
        Me.chkDiallerTestCallEnabled = New System.Windows.Forms.CheckBox()
        Me.lblDiallerTimeBeforeNextTestCall = New System.Windows.Forms.Label()
        Me.chkDiallerReportArea1OpenClose = New System.Windows.Forms.CheckBox()
        Me.chkDiallerReportArea2OpenClose = New System.Windows.Forms.CheckBox()
        Me.txtDiallerRequiredRings = New System.Windows.Forms.TextBox()
        Me.lblDiallerRequiredRings = New System.Windows.Forms.Label()
        Me.chkDiallerTestReportClock = New System.Windows.Forms.CheckBox()
        Me.chkDiallerEnableLineFaultMonitor = New System.Windows.Forms.CheckBox()
        Me.chkDiallerEnableSwingerShutdown = New System.Windows.Forms.CheckBox()
        Me.chkDiallerListenIn = New System.Windows.Forms.CheckBox()
        Me.chkDiallerReportDelayedMainsFail = New System.Windows.Forms.CheckBox()
        Me.chkDiallerReportAutoExclude = New System.Windows.Forms.CheckBox()
        Me.chkDiallerReportManualExclude = New System.Windows.Forms.CheckBox()
        Me.chkDiallerReportDelayClosing = New System.Windows.Forms.CheckBox()
        Me.chkDiallerReportForcedOpening = New System.Windows.Forms.CheckBox()
        Me.chkDialler2secStrobeOnKissoff = New System.Windows.Forms.CheckBox()
        Me.chkDialler2secSirenOnKissoff = New System.Windows.Forms.CheckBox()
        Me.chkDiallerDial4Attempts = New System.Windows.Forms.CheckBox()
        Me.chkDiallerDialWithDialTone = New System.Windows.Forms.CheckBox()
        Me.chkDiallerDialAlternativeNumber = New System.Windows.Forms.CheckBox()
        Me.cboDiallerReportingFormat = New System.Windows.Forms.ComboBox()
        Me.cboDiallerDiallingMethod = New System.Windows.Forms.ComboBox()
        Me.cboDiallerZoneRestoral = New System.Windows.Forms.ComboBox()
        Me.lblDiallerReportingFormat = New System.Windows.Forms.Label()
        Me.lblDiallerDiallingMethod = New System.Windows.Forms.Label()
        Me.lblDiallerZoneRestoral = New System.Windows.Forms.Label()
        Me.txtDiallerAccountNumber2 = New System.Windows.Forms.TextBox()
        Me.txtDiallerAccountNumber1 = New System.Windows.Forms.TextBox()
        Me.txtDiallerCallBackPhoneNo = New System.Windows.Forms.TextBox()
        Me.txtDiallerTestCallsPhoneNo = New System.Windows.Forms.TextBox()
        Me.txtDiallerSecondaryPhoneNo = New System.Windows.Forms.TextBox()
        Me.txtDiallerPrimaryPhoneNo = New System.Windows.Forms.TextBox()
        Me.txtDiallerFollowMePhoneNo = New System.Windows.Forms.TextBox()
        Me.lblDiallerAccountNumber2 = New System.Windows.Forms.Label()
        Me.lblDiallerAccountNumber1 = New System.Windows.Forms.Label()
        Me.lblDiallerCallBackPhoneNo = New System.Windows.Forms.Label()
        Me.lblDiallerTestCallsPhoneNo = New System.Windows.Forms.Label()
        Me.lblDiallerSecondaryPhoneNo = New System.Windows.Forms.Label()
        Me.lblDiallerPrimaryPhoneNo = New System.Windows.Forms.Label()
        Me.lblDiallerFollowMePhoneNo = New System.Windows.Forms.Label()
        Me.chkDiallerEnableLineFailAux2 = New System.Windows.Forms.CheckBox()
        Me.grpP88E = New System.Windows.Forms.GroupBox()
        Me.grpP89E = New System.Windows.Forms.GroupBox()
        Me.grpP87E = New System.Windows.Forms.GroupBox()
        Me.chkDiallerReduceToneModem = New System.Windows.Forms.CheckBox()
        Me.chkDiallerReduceToneSendingMessage = New System.Windows.Forms.CheckBox()
        Me.chkDiallerReduceToneDialling = New System.Windows.Forms.CheckBox()
        Me.lblNotePause = New System.Windows.Forms.Label()
        Me.chkP89E7E = New System.Windows.Forms.CheckBox()
        Me.grpRemoteAccess.SuspendLayout()
        Me.grpP88E.SuspendLayout()
        Me.grpP89E.SuspendLayout()
        Me.grpP87E.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpRemoteAccess
        '
        Me.grpRemoteAccess.Controls.Add(Me.chkDiallerEnableAnswer1stCall)
        Me.grpRemoteAccess.Controls.Add(Me.chkDiallerEnableRemoteOutputControl)
        Me.grpRemoteAccess.Controls.Add(Me.chkDiallerEnableRemoteStatusReporting)
        Me.grpRemoteAccess.Controls.Add(Me.chkDiallerEnableRemoteCallBack)
        Me.grpRemoteAccess.Controls.Add(Me.chkDiallerEnableRemoteEventReporting)
        Me.grpRemoteAccess.Controls.Add(Me.chkDiallerEnableRemoteDisarming)
        Me.grpRemoteAccess.Controls.Add(Me.chkDiallerEnableRemoteArming)
        Me.grpRemoteAccess.Controls.Add(Me.chkDiallerEnableRemoteUDload)
        resources.ApplyResources(Me.grpRemoteAccess, "grpRemoteAccess")
        Me.grpRemoteAccess.Name = "grpRemoteAccess"
        Me.grpRemoteAccess.TabStop = False
        '
        'chkDiallerEnableAnswer1stCall
        '
        Me.chkDiallerEnableAnswer1stCall.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDiallerEnableAnswer1stCall, "chkDiallerEnableAnswer1stCall")
        Me.chkDiallerEnableAnswer1stCall.Name = "chkDiallerEnableAnswer1stCall"
        Me.chkDiallerEnableAnswer1stCall.UseVisualStyleBackColor = False
        '
        'chkDiallerEnableRemoteOutputControl
        '
        Me.chkDiallerEnableRemoteOutputControl.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDiallerEnableRemoteOutputControl, "chkDiallerEnableRemoteOutputControl")
        Me.chkDiallerEnableRemoteOutputControl.Name = "chkDiallerEnableRemoteOutputControl"
        Me.chkDiallerEnableRemoteOutputControl.UseVisualStyleBackColor = False
        '
        'chkDiallerEnableRemoteStatusReporting
        '
        Me.chkDiallerEnableRemoteStatusReporting.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDiallerEnableRemoteStatusReporting, "chkDiallerEnableRemoteStatusReporting")
        Me.chkDiallerEnableRemoteStatusReporting.Name = "chkDiallerEnableRemoteStatusReporting"
        Me.chkDiallerEnableRemoteStatusReporting.UseVisualStyleBackColor = False
        '
        'chkDiallerEnableRemoteCallBack
        '
        Me.chkDiallerEnableRemoteCallBack.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDiallerEnableRemoteCallBack, "chkDiallerEnableRemoteCallBack")
        Me.chkDiallerEnableRemoteCallBack.Name = "chkDiallerEnableRemoteCallBack"
        Me.chkDiallerEnableRemoteCallBack.UseVisualStyleBackColor = False
        '
        'chkDiallerEnableRemoteEventReporting
        '
        Me.chkDiallerEnableRemoteEventReporting.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDiallerEnableRemoteEventReporting, "chkDiallerEnableRemoteEventReporting")
        Me.chkDiallerEnableRemoteEventReporting.Name = "chkDiallerEnableRemoteEventReporting"
        Me.chkDiallerEnableRemoteEventReporting.UseVisualStyleBackColor = False
        '
        'chkDiallerEnableRemoteDisarming
        '
        Me.chkDiallerEnableRemoteDisarming.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDiallerEnableRemoteDisarming, "chkDiallerEnableRemoteDisarming")
        Me.chkDiallerEnableRemoteDisarming.Name = "chkDiallerEnableRemoteDisarming"
        Me.chkDiallerEnableRemoteDisarming.UseVisualStyleBackColor = False
        '
        'chkDiallerEnableRemoteArming
        '
        Me.chkDiallerEnableRemoteArming.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDiallerEnableRemoteArming, "chkDiallerEnableRemoteArming")
        Me.chkDiallerEnableRemoteArming.Name = "chkDiallerEnableRemoteArming"
        Me.chkDiallerEnableRemoteArming.UseVisualStyleBackColor = False
        '
        'chkDiallerEnableRemoteUDload
        '
        Me.chkDiallerEnableRemoteUDload.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDiallerEnableRemoteUDload, "chkDiallerEnableRemoteUDload")
        Me.chkDiallerEnableRemoteUDload.Name = "chkDiallerEnableRemoteUDload"
        Me.chkDiallerEnableRemoteUDload.UseVisualStyleBackColor = False
        '
        'txtDiallerTimeBeforeNextTestCall
        '
        resources.ApplyResources(Me.txtDiallerTimeBeforeNextTestCall, "txtDiallerTimeBeforeNextTestCall")
        Me.txtDiallerTimeBeforeNextTestCall.Name = "txtDiallerTimeBeforeNextTestCall"
        '
        'lblDiallerTestCallInterval
        '
        Me.lblDiallerTestCallInterval.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblDiallerTestCallInterval, "lblDiallerTestCallInterval")
        Me.lblDiallerTestCallInterval.Name = "lblDiallerTestCallInterval"
        '
        'txtDiallerTestCallInterval
        '
        resources.ApplyResources(Me.txtDiallerTestCallInterval, "txtDiallerTestCallInterval")
        Me.txtDiallerTestCallInterval.Name = "txtDiallerTestCallInterval"
        '
        'chkDiallerTestCallEnabled
        '
        Me.chkDiallerTestCallEnabled.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDiallerTestCallEnabled, "chkDiallerTestCallEnabled")
        Me.chkDiallerTestCallEnabled.Name = "chkDiallerTestCallEnabled"
        Me.chkDiallerTestCallEnabled.UseVisualStyleBackColor = False
        '
        'lblDiallerTimeBeforeNextTestCall
        '
        Me.lblDiallerTimeBeforeNextTestCall.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblDiallerTimeBeforeNextTestCall, "lblDiallerTimeBeforeNextTestCall")
        Me.lblDiallerTimeBeforeNextTestCall.Name = "lblDiallerTimeBeforeNextTestCall"
        '
        'chkDiallerReportArea1OpenClose
        '
        Me.chkDiallerReportArea1OpenClose.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDiallerReportArea1OpenClose, "chkDiallerReportArea1OpenClose")
        Me.chkDiallerReportArea1OpenClose.Name = "chkDiallerReportArea1OpenClose"
        Me.chkDiallerReportArea1OpenClose.UseVisualStyleBackColor = False
        '
        'chkDiallerReportArea2OpenClose
        '
        Me.chkDiallerReportArea2OpenClose.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDiallerReportArea2OpenClose, "chkDiallerReportArea2OpenClose")
        Me.chkDiallerReportArea2OpenClose.Name = "chkDiallerReportArea2OpenClose"
        Me.chkDiallerReportArea2OpenClose.UseVisualStyleBackColor = False
        '
        'txtDiallerRequiredRings
        '
        resources.ApplyResources(Me.txtDiallerRequiredRings, "txtDiallerRequiredRings")
        Me.txtDiallerRequiredRings.Name = "txtDiallerRequiredRings"
        '
        'lblDiallerRequiredRings
        '
        Me.lblDiallerRequiredRings.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblDiallerRequiredRings, "lblDiallerRequiredRings")
        Me.lblDiallerRequiredRings.Name = "lblDiallerRequiredRings"
        '
        'chkDiallerTestReportClock
        '
        Me.chkDiallerTestReportClock.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDiallerTestReportClock, "chkDiallerTestReportClock")
        Me.chkDiallerTestReportClock.Name = "chkDiallerTestReportClock"
        Me.chkDiallerTestReportClock.UseVisualStyleBackColor = False
        '
        'chkDiallerEnableLineFaultMonitor
        '
        Me.chkDiallerEnableLineFaultMonitor.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDiallerEnableLineFaultMonitor, "chkDiallerEnableLineFaultMonitor")
        Me.chkDiallerEnableLineFaultMonitor.Name = "chkDiallerEnableLineFaultMonitor"
        Me.chkDiallerEnableLineFaultMonitor.UseVisualStyleBackColor = False
        '
        'chkDiallerEnableSwingerShutdown
        '
        Me.chkDiallerEnableSwingerShutdown.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDiallerEnableSwingerShutdown, "chkDiallerEnableSwingerShutdown")
        Me.chkDiallerEnableSwingerShutdown.Name = "chkDiallerEnableSwingerShutdown"
        Me.chkDiallerEnableSwingerShutdown.UseVisualStyleBackColor = False
        '
        'chkDiallerListenIn
        '
        Me.chkDiallerListenIn.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDiallerListenIn, "chkDiallerListenIn")
        Me.chkDiallerListenIn.Name = "chkDiallerListenIn"
        Me.chkDiallerListenIn.UseVisualStyleBackColor = False
        '
        'chkDiallerReportDelayedMainsFail
        '
        Me.chkDiallerReportDelayedMainsFail.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDiallerReportDelayedMainsFail, "chkDiallerReportDelayedMainsFail")
        Me.chkDiallerReportDelayedMainsFail.Name = "chkDiallerReportDelayedMainsFail"
        Me.chkDiallerReportDelayedMainsFail.UseVisualStyleBackColor = False
        '
        'chkDiallerReportAutoExclude
        '
        Me.chkDiallerReportAutoExclude.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDiallerReportAutoExclude, "chkDiallerReportAutoExclude")
        Me.chkDiallerReportAutoExclude.Name = "chkDiallerReportAutoExclude"
        Me.chkDiallerReportAutoExclude.UseVisualStyleBackColor = False
        '
        'chkDiallerReportManualExclude
        '
        Me.chkDiallerReportManualExclude.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDiallerReportManualExclude, "chkDiallerReportManualExclude")
        Me.chkDiallerReportManualExclude.Name = "chkDiallerReportManualExclude"
        Me.chkDiallerReportManualExclude.UseVisualStyleBackColor = False
        '
        'chkDiallerReportDelayClosing
        '
        Me.chkDiallerReportDelayClosing.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDiallerReportDelayClosing, "chkDiallerReportDelayClosing")
        Me.chkDiallerReportDelayClosing.Name = "chkDiallerReportDelayClosing"
        Me.chkDiallerReportDelayClosing.UseVisualStyleBackColor = False
        '
        'chkDiallerReportForcedOpening
        '
        Me.chkDiallerReportForcedOpening.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDiallerReportForcedOpening, "chkDiallerReportForcedOpening")
        Me.chkDiallerReportForcedOpening.Name = "chkDiallerReportForcedOpening"
        Me.chkDiallerReportForcedOpening.UseVisualStyleBackColor = False
        '
        'chkDialler2secStrobeOnKissoff
        '
        Me.chkDialler2secStrobeOnKissoff.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDialler2secStrobeOnKissoff, "chkDialler2secStrobeOnKissoff")
        Me.chkDialler2secStrobeOnKissoff.Name = "chkDialler2secStrobeOnKissoff"
        Me.chkDialler2secStrobeOnKissoff.UseVisualStyleBackColor = False
        '
        'chkDialler2secSirenOnKissoff
        '
        Me.chkDialler2secSirenOnKissoff.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDialler2secSirenOnKissoff, "chkDialler2secSirenOnKissoff")
        Me.chkDialler2secSirenOnKissoff.Name = "chkDialler2secSirenOnKissoff"
        Me.chkDialler2secSirenOnKissoff.UseVisualStyleBackColor = False
        '
        'chkDiallerDial4Attempts
        '
        Me.chkDiallerDial4Attempts.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDiallerDial4Attempts, "chkDiallerDial4Attempts")
        Me.chkDiallerDial4Attempts.Name = "chkDiallerDial4Attempts"
        Me.chkDiallerDial4Attempts.UseVisualStyleBackColor = False
        '
        'chkDiallerDialWithDialTone
        '
        Me.chkDiallerDialWithDialTone.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDiallerDialWithDialTone, "chkDiallerDialWithDialTone")
        Me.chkDiallerDialWithDialTone.Name = "chkDiallerDialWithDialTone"
        Me.chkDiallerDialWithDialTone.UseVisualStyleBackColor = False
        '
        'chkDiallerDialAlternativeNumber
        '
        Me.chkDiallerDialAlternativeNumber.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDiallerDialAlternativeNumber, "chkDiallerDialAlternativeNumber")
        Me.chkDiallerDialAlternativeNumber.Name = "chkDiallerDialAlternativeNumber"
        Me.chkDiallerDialAlternativeNumber.UseVisualStyleBackColor = False
        '
        'cboDiallerReportingFormat
        '
        Me.cboDiallerReportingFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboDiallerReportingFormat, "cboDiallerReportingFormat")
        Me.cboDiallerReportingFormat.Name = "cboDiallerReportingFormat"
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
        'lblDiallerReportingFormat
        '
        Me.lblDiallerReportingFormat.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblDiallerReportingFormat, "lblDiallerReportingFormat")
        Me.lblDiallerReportingFormat.Name = "lblDiallerReportingFormat"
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
        'txtDiallerCallBackPhoneNo
        '
        resources.ApplyResources(Me.txtDiallerCallBackPhoneNo, "txtDiallerCallBackPhoneNo")
        Me.txtDiallerCallBackPhoneNo.Name = "txtDiallerCallBackPhoneNo"
        '
        'txtDiallerTestCallsPhoneNo
        '
        resources.ApplyResources(Me.txtDiallerTestCallsPhoneNo, "txtDiallerTestCallsPhoneNo")
        Me.txtDiallerTestCallsPhoneNo.Name = "txtDiallerTestCallsPhoneNo"
        '
        'txtDiallerSecondaryPhoneNo
        '
        resources.ApplyResources(Me.txtDiallerSecondaryPhoneNo, "txtDiallerSecondaryPhoneNo")
        Me.txtDiallerSecondaryPhoneNo.Name = "txtDiallerSecondaryPhoneNo"
        '
        'txtDiallerPrimaryPhoneNo
        '
        resources.ApplyResources(Me.txtDiallerPrimaryPhoneNo, "txtDiallerPrimaryPhoneNo")
        Me.txtDiallerPrimaryPhoneNo.Name = "txtDiallerPrimaryPhoneNo"
        '
        'txtDiallerFollowMePhoneNo
        '
        resources.ApplyResources(Me.txtDiallerFollowMePhoneNo, "txtDiallerFollowMePhoneNo")
        Me.txtDiallerFollowMePhoneNo.Name = "txtDiallerFollowMePhoneNo"
        '
        'lblDiallerAccountNumber2
        '
        Me.lblDiallerAccountNumber2.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblDiallerAccountNumber2, "lblDiallerAccountNumber2")
        Me.lblDiallerAccountNumber2.Name = "lblDiallerAccountNumber2"
        '
        'lblDiallerAccountNumber1
        '
        Me.lblDiallerAccountNumber1.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblDiallerAccountNumber1, "lblDiallerAccountNumber1")
        Me.lblDiallerAccountNumber1.Name = "lblDiallerAccountNumber1"
        '
        'lblDiallerCallBackPhoneNo
        '
        Me.lblDiallerCallBackPhoneNo.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblDiallerCallBackPhoneNo, "lblDiallerCallBackPhoneNo")
        Me.lblDiallerCallBackPhoneNo.Name = "lblDiallerCallBackPhoneNo"
        '
        'lblDiallerTestCallsPhoneNo
        '
        Me.lblDiallerTestCallsPhoneNo.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblDiallerTestCallsPhoneNo, "lblDiallerTestCallsPhoneNo")
        Me.lblDiallerTestCallsPhoneNo.Name = "lblDiallerTestCallsPhoneNo"
        '
        'lblDiallerSecondaryPhoneNo
        '
        Me.lblDiallerSecondaryPhoneNo.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblDiallerSecondaryPhoneNo, "lblDiallerSecondaryPhoneNo")
        Me.lblDiallerSecondaryPhoneNo.Name = "lblDiallerSecondaryPhoneNo"
        '
        'lblDiallerPrimaryPhoneNo
        '
        Me.lblDiallerPrimaryPhoneNo.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblDiallerPrimaryPhoneNo, "lblDiallerPrimaryPhoneNo")
        Me.lblDiallerPrimaryPhoneNo.Name = "lblDiallerPrimaryPhoneNo"
        '
        'lblDiallerFollowMePhoneNo
        '
        Me.lblDiallerFollowMePhoneNo.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblDiallerFollowMePhoneNo, "lblDiallerFollowMePhoneNo")
        Me.lblDiallerFollowMePhoneNo.Name = "lblDiallerFollowMePhoneNo"
        '
        'chkDiallerEnableLineFailAux2
        '
        Me.chkDiallerEnableLineFailAux2.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDiallerEnableLineFailAux2, "chkDiallerEnableLineFailAux2")
        Me.chkDiallerEnableLineFailAux2.Name = "chkDiallerEnableLineFailAux2"
        Me.chkDiallerEnableLineFailAux2.UseVisualStyleBackColor = False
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
        Me.grpP89E.Controls.Add(Me.chkP89E7E)
        Me.grpP89E.Controls.Add(Me.chkDiallerTestReportClock)
        Me.grpP89E.Controls.Add(Me.chkDiallerEnableLineFaultMonitor)
        Me.grpP89E.Controls.Add(Me.chkDiallerEnableSwingerShutdown)
        Me.grpP89E.Controls.Add(Me.chkDiallerListenIn)
        Me.grpP89E.Controls.Add(Me.chkDiallerReportDelayedMainsFail)
        Me.grpP89E.Controls.Add(Me.chkDiallerEnableLineFailAux2)
        Me.grpP89E.Controls.Add(Me.chkDiallerTestCallEnabled)
        resources.ApplyResources(Me.grpP89E, "grpP89E")
        Me.grpP89E.Name = "grpP89E"
        Me.grpP89E.TabStop = False
        '
        'grpP87E
        '
        Me.grpP87E.Controls.Add(Me.chkDiallerReduceToneModem)
        Me.grpP87E.Controls.Add(Me.chkDiallerReduceToneSendingMessage)
        Me.grpP87E.Controls.Add(Me.chkDiallerReduceToneDialling)
        Me.grpP87E.Controls.Add(Me.chkDiallerDial4Attempts)
        Me.grpP87E.Controls.Add(Me.chkDiallerDialWithDialTone)
        Me.grpP87E.Controls.Add(Me.chkDiallerDialAlternativeNumber)
        resources.ApplyResources(Me.grpP87E, "grpP87E")
        Me.grpP87E.Name = "grpP87E"
        Me.grpP87E.TabStop = False
        '
        'chkDiallerReduceToneModem
        '
        Me.chkDiallerReduceToneModem.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDiallerReduceToneModem, "chkDiallerReduceToneModem")
        Me.chkDiallerReduceToneModem.Name = "chkDiallerReduceToneModem"
        Me.chkDiallerReduceToneModem.UseVisualStyleBackColor = False
        '
        'chkDiallerReduceToneSendingMessage
        '
        Me.chkDiallerReduceToneSendingMessage.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDiallerReduceToneSendingMessage, "chkDiallerReduceToneSendingMessage")
        Me.chkDiallerReduceToneSendingMessage.Name = "chkDiallerReduceToneSendingMessage"
        Me.chkDiallerReduceToneSendingMessage.UseVisualStyleBackColor = False
        '
        'chkDiallerReduceToneDialling
        '
        Me.chkDiallerReduceToneDialling.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkDiallerReduceToneDialling, "chkDiallerReduceToneDialling")
        Me.chkDiallerReduceToneDialling.Name = "chkDiallerReduceToneDialling"
        Me.chkDiallerReduceToneDialling.UseVisualStyleBackColor = False
        '
        'lblNotePause
        '
        resources.ApplyResources(Me.lblNotePause, "lblNotePause")
        Me.lblNotePause.Name = "lblNotePause"
        '
        'chkP89E7E
        '
        Me.chkP89E7E.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkP89E7E, "chkP89E7E")
        Me.chkP89E7E.Name = "chkP89E7E"
        Me.chkP89E7E.UseVisualStyleBackColor = False
        '
        'pageD8_D16Dialler
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.lblNotePause)
        Me.Controls.Add(Me.grpP88E)
        Me.Controls.Add(Me.grpP87E)
        Me.Controls.Add(Me.grpP89E)
        Me.Controls.Add(Me.grpRemoteAccess)
        Me.Controls.Add(Me.txtDiallerRequiredRings)
        Me.Controls.Add(Me.lblDiallerRequiredRings)
        Me.Controls.Add(Me.cboDiallerReportingFormat)
        Me.Controls.Add(Me.cboDiallerDiallingMethod)
        Me.Controls.Add(Me.cboDiallerZoneRestoral)
        Me.Controls.Add(Me.lblDiallerReportingFormat)
        Me.Controls.Add(Me.lblDiallerDiallingMethod)
        Me.Controls.Add(Me.lblDiallerZoneRestoral)
        Me.Controls.Add(Me.txtDiallerAccountNumber2)
        Me.Controls.Add(Me.txtDiallerAccountNumber1)
        Me.Controls.Add(Me.txtDiallerCallBackPhoneNo)
        Me.Controls.Add(Me.txtDiallerTestCallsPhoneNo)
        Me.Controls.Add(Me.txtDiallerSecondaryPhoneNo)
        Me.Controls.Add(Me.txtDiallerPrimaryPhoneNo)
        Me.Controls.Add(Me.txtDiallerFollowMePhoneNo)
        Me.Controls.Add(Me.lblDiallerAccountNumber2)
        Me.Controls.Add(Me.lblDiallerAccountNumber1)
        Me.Controls.Add(Me.lblDiallerCallBackPhoneNo)
        Me.Controls.Add(Me.lblDiallerTestCallsPhoneNo)
        Me.Controls.Add(Me.lblDiallerSecondaryPhoneNo)
        Me.Controls.Add(Me.lblDiallerPrimaryPhoneNo)
        Me.Controls.Add(Me.lblDiallerFollowMePhoneNo)
        Me.Controls.Add(Me.lblDiallerTestCallInterval)
        Me.Controls.Add(Me.lblDiallerTimeBeforeNextTestCall)
        Me.Controls.Add(Me.txtDiallerTestCallInterval)
        Me.Controls.Add(Me.txtDiallerTimeBeforeNextTestCall)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Name = "pageD8_D16Dialler"
        Me.grpRemoteAccess.ResumeLayout(False)
        Me.grpP88E.ResumeLayout(False)
        Me.grpP89E.ResumeLayout(False)
        Me.grpP87E.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents grpRemoteAccess As System.Windows.Forms.GroupBox
    Friend WithEvents chkDiallerEnableRemoteOutputControl As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerEnableRemoteStatusReporting As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerEnableRemoteCallBack As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerEnableRemoteEventReporting As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerEnableRemoteDisarming As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerEnableRemoteArming As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerEnableRemoteUDload As System.Windows.Forms.CheckBox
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
    Friend WithEvents chkDiallerReportDelayClosing As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerReportForcedOpening As System.Windows.Forms.CheckBox
    Friend WithEvents chkDialler2secStrobeOnKissoff As System.Windows.Forms.CheckBox
    Friend WithEvents chkDialler2secSirenOnKissoff As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerDial4Attempts As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerDialWithDialTone As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerDialAlternativeNumber As System.Windows.Forms.CheckBox
    Friend WithEvents cboDiallerReportingFormat As System.Windows.Forms.ComboBox
    Friend WithEvents cboDiallerDiallingMethod As System.Windows.Forms.ComboBox
    Friend WithEvents cboDiallerZoneRestoral As System.Windows.Forms.ComboBox
    Friend WithEvents lblDiallerReportingFormat As System.Windows.Forms.Label
    Friend WithEvents lblDiallerDiallingMethod As System.Windows.Forms.Label
    Friend WithEvents lblDiallerZoneRestoral As System.Windows.Forms.Label
    Friend WithEvents txtDiallerAccountNumber2 As System.Windows.Forms.TextBox
    Friend WithEvents txtDiallerAccountNumber1 As System.Windows.Forms.TextBox
    Friend WithEvents txtDiallerCallBackPhoneNo As System.Windows.Forms.TextBox
    Friend WithEvents txtDiallerTestCallsPhoneNo As System.Windows.Forms.TextBox
    Friend WithEvents txtDiallerSecondaryPhoneNo As System.Windows.Forms.TextBox
    Friend WithEvents txtDiallerPrimaryPhoneNo As System.Windows.Forms.TextBox
    Friend WithEvents txtDiallerFollowMePhoneNo As System.Windows.Forms.TextBox
    Friend WithEvents lblDiallerAccountNumber2 As System.Windows.Forms.Label
    Friend WithEvents lblDiallerAccountNumber1 As System.Windows.Forms.Label
    Friend WithEvents lblDiallerCallBackPhoneNo As System.Windows.Forms.Label
    Friend WithEvents lblDiallerTestCallsPhoneNo As System.Windows.Forms.Label
    Friend WithEvents lblDiallerSecondaryPhoneNo As System.Windows.Forms.Label
    Friend WithEvents lblDiallerPrimaryPhoneNo As System.Windows.Forms.Label
    Friend WithEvents lblDiallerFollowMePhoneNo As System.Windows.Forms.Label
    Friend WithEvents chkDiallerEnableLineFailAux2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerEnableAnswer1stCall As System.Windows.Forms.CheckBox
    Friend WithEvents grpP88E As System.Windows.Forms.GroupBox
    Friend WithEvents grpP89E As System.Windows.Forms.GroupBox
    Friend WithEvents lblNotePause As System.Windows.Forms.Label
    Friend WithEvents chkDiallerReduceToneModem As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerReduceToneSendingMessage As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiallerReduceToneDialling As System.Windows.Forms.CheckBox
    Friend WithEvents chkP89E7E As System.Windows.Forms.CheckBox
    Friend WithEvents grpP87E As System.Windows.Forms.GroupBox

End Class
