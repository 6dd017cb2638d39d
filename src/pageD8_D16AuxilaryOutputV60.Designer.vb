<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pageD8_D16AuxilaryOutputV60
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
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It Can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pageD8_D16AuxilaryOutputV60))
        Me.lblAux1PulseTime = New System.Windows.Forms.Label()
        Me.txtAux1PulseTime = New System.Windows.Forms.TextBox()
        Me.chkAux1KeypadToggle = New System.Windows.Forms.CheckBox()
        Me.chkAux1PulseOutput = New System.Windows.Forms.CheckBox()
        Me.chkAux1ReverseOutputOnArming = New System.Windows.Forms.CheckBox()
        Me.chkAux1P141E6E = New System.Windows.Forms.CheckBox()
        Me.chkAux1TelephoneRemoteToggle = New System.Windows.Forms.CheckBox()
        Me.chkAux1MonitorArmed = New System.Windows.Forms.CheckBox()
        Me.chkAux1Area2Armed = New System.Windows.Forms.CheckBox()
        Me.chkAux1Area1Armed = New System.Windows.Forms.CheckBox()
        Me.lblAux2PulseTime = New System.Windows.Forms.Label()
        Me.txtAux2PulseTime = New System.Windows.Forms.TextBox()
        Me.chkAux2KeypadToggle = New System.Windows.Forms.CheckBox()
        Me.chkAux2PulseOutput = New System.Windows.Forms.CheckBox()
        Me.chkAux2ReverseOutputOnArming = New System.Windows.Forms.CheckBox()
        Me.chkAux2P142E6E = New System.Windows.Forms.CheckBox()
        Me.chkAux2TelephoneRemoteToggle = New System.Windows.Forms.CheckBox()
        Me.chkAux2MonitorArmed = New System.Windows.Forms.CheckBox()
        Me.chkAux2Area2Armed = New System.Windows.Forms.CheckBox()
        Me.chkAux2Area1Armed = New System.Windows.Forms.CheckBox()
        Me.lblAux4PulseTime = New System.Windows.Forms.Label()
        Me.txtAux4PulseTime = New System.Windows.Forms.TextBox()
        Me.chkAux4KeypadToggle = New System.Windows.Forms.CheckBox()
        Me.chkAux4PulseOutput = New System.Windows.Forms.CheckBox()
        Me.chkAux4ReverseOutputOnArming = New System.Windows.Forms.CheckBox()
        Me.chkAux4P144E6E = New System.Windows.Forms.CheckBox()
        Me.chkAux4TelephoneRemoteToggle = New System.Windows.Forms.CheckBox()
        Me.chkAux4MonitorArmed = New System.Windows.Forms.CheckBox()
        Me.chkAux4Area2Armed = New System.Windows.Forms.CheckBox()
        Me.chkAux4Area1Armed = New System.Windows.Forms.CheckBox()
        Me.lblAux3PulseTime = New System.Windows.Forms.Label()
        Me.txtAux3PulseTime = New System.Windows.Forms.TextBox()
        Me.chkAux3KeypadToggle = New System.Windows.Forms.CheckBox()
        Me.chkAux3PulseOutput = New System.Windows.Forms.CheckBox()
        Me.chkAux3ReverseOutputOnArming = New System.Windows.Forms.CheckBox()
        Me.chkAux3P143E6E = New System.Windows.Forms.CheckBox()
        Me.chkAux3TelephoneRemoteToggle = New System.Windows.Forms.CheckBox()
        Me.chkAux3MonitorArmed = New System.Windows.Forms.CheckBox()
        Me.chkAux3Area2Armed = New System.Windows.Forms.CheckBox()
        Me.chkAux3Area1Armed = New System.Windows.Forms.CheckBox()
        Me.grpAux4Output = New System.Windows.Forms.GroupBox()
        Me.radAux4P124E7E = New System.Windows.Forms.RadioButton()
        Me.radAux4DiallerReportFail = New System.Windows.Forms.RadioButton()
        Me.radAux4P124E4E = New System.Windows.Forms.RadioButton()
        Me.radAux4AutoTimer = New System.Windows.Forms.RadioButton()
        Me.radAux4ExtensionSonalert = New System.Windows.Forms.RadioButton()
        Me.radAux4P124E6E = New System.Windows.Forms.RadioButton()
        Me.radAux4Reader = New System.Windows.Forms.RadioButton()
        Me.radAux4P124E1E = New System.Windows.Forms.RadioButton()
        Me.grpAux3Output = New System.Windows.Forms.GroupBox()
        Me.radAux3P123E2E = New System.Windows.Forms.RadioButton()
        Me.radAux3P123E7E = New System.Windows.Forms.RadioButton()
        Me.radAux3P123E5E = New System.Windows.Forms.RadioButton()
        Me.radAux3P123E4E = New System.Windows.Forms.RadioButton()
        Me.radAux3AutoTimer = New System.Windows.Forms.RadioButton()
        Me.radAux3P123E6E = New System.Windows.Forms.RadioButton()
        Me.radAux3Reader = New System.Windows.Forms.RadioButton()
        Me.radAux3P123E1E = New System.Windows.Forms.RadioButton()
        Me.grpAux2Output = New System.Windows.Forms.GroupBox()
        Me.radAux2TelephoneLineFail = New System.Windows.Forms.RadioButton()
        Me.radAux2Supervision = New System.Windows.Forms.RadioButton()
        Me.radAux2RadioAuxButtonToggle = New System.Windows.Forms.RadioButton()
        Me.radAux2RemoteControl = New System.Windows.Forms.RadioButton()
        Me.radAux2DoorOpen = New System.Windows.Forms.RadioButton()
        Me.radAux2Reader = New System.Windows.Forms.RadioButton()
        Me.radAux2RadioAuxButtonPulse = New System.Windows.Forms.RadioButton()
        Me.radAux2Zone = New System.Windows.Forms.RadioButton()
        Me.grpAux1Output = New System.Windows.Forms.GroupBox()
        Me.radAux1P121E5E = New System.Windows.Forms.RadioButton()
        Me.radAux1Supervision = New System.Windows.Forms.RadioButton()
        Me.radAux1RadioPanicButtonToggle = New System.Windows.Forms.RadioButton()
        Me.radAux1P121E6E = New System.Windows.Forms.RadioButton()
        Me.radAux1DoorOpen = New System.Windows.Forms.RadioButton()
        Me.radAux1Reader = New System.Windows.Forms.RadioButton()
        Me.radAux1RadioPanicButtonPulse = New System.Windows.Forms.RadioButton()
        Me.radAux1Zone = New System.Windows.Forms.RadioButton()
        Me.grpAux5Output = New System.Windows.Forms.GroupBox()
        Me.lblAux5PulseTime = New System.Windows.Forms.Label()
        Me.txtAux5PulseTime = New System.Windows.Forms.TextBox()
        Me.chkAux5KeypadToggle = New System.Windows.Forms.CheckBox()
        Me.chkAux5PulseOutput = New System.Windows.Forms.CheckBox()
        Me.chkAux5Reader = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.chkAux5TelephoneRemoteToggle = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.grpAux6Output = New System.Windows.Forms.GroupBox()
        Me.lblAux6PulseTime = New System.Windows.Forms.Label()
        Me.txtAux6PulseTime = New System.Windows.Forms.TextBox()
        Me.chkAux6KeypadToggle = New System.Windows.Forms.CheckBox()
        Me.chkAux6PulseOutput = New System.Windows.Forms.CheckBox()
        Me.chkAux6Reader = New System.Windows.Forms.CheckBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.chkAux6TelephoneRemoteToggle = New System.Windows.Forms.CheckBox()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.CheckBox16 = New System.Windows.Forms.CheckBox()
        Me.grpAux7Output = New System.Windows.Forms.GroupBox()
        Me.lblAux7PulseTime = New System.Windows.Forms.Label()
        Me.txtAux7PulseTime = New System.Windows.Forms.TextBox()
        Me.chkAux7KeypadToggle = New System.Windows.Forms.CheckBox()
        Me.chkAux7PulseOutput = New System.Windows.Forms.CheckBox()
        Me.chkAux7Reader = New System.Windows.Forms.CheckBox()
        Me.CheckBox20 = New System.Windows.Forms.CheckBox()
        Me.chkAux7TelephoneRemoteToggle = New System.Windows.Forms.CheckBox()
        Me.CheckBox22 = New System.Windows.Forms.CheckBox()
        Me.CheckBox23 = New System.Windows.Forms.CheckBox()
        Me.CheckBox24 = New System.Windows.Forms.CheckBox()
        Me.grpAux8Output = New System.Windows.Forms.GroupBox()
        Me.lblAux8PulseTime = New System.Windows.Forms.Label()
        Me.txtAux8PulseTime = New System.Windows.Forms.TextBox()
        Me.chkAux8KeypadToggle = New System.Windows.Forms.CheckBox()
        Me.chkAux8PulseOutput = New System.Windows.Forms.CheckBox()
        Me.chkAux8Reader = New System.Windows.Forms.CheckBox()
        Me.CheckBox28 = New System.Windows.Forms.CheckBox()
        Me.chkAux8TelephoneRemoteToggle = New System.Windows.Forms.CheckBox()
        Me.CheckBox30 = New System.Windows.Forms.CheckBox()
        Me.CheckBox31 = New System.Windows.Forms.CheckBox()
        Me.CheckBox32 = New System.Windows.Forms.CheckBox()
        Me.grpAux4Output.SuspendLayout()
        Me.grpAux3Output.SuspendLayout()
        Me.grpAux2Output.SuspendLayout()
        Me.grpAux1Output.SuspendLayout()
        Me.grpAux5Output.SuspendLayout()
        Me.grpAux6Output.SuspendLayout()
        Me.grpAux7Output.SuspendLayout()
        Me.grpAux8Output.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblAux1PulseTime
        '
        Me.lblAux1PulseTime.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblAux1PulseTime, "lblAux1PulseTime")
        Me.lblAux1PulseTime.Name = "lblAux1PulseTime"
        '
        'txtAux1PulseTime
        '
        resources.ApplyResources(Me.txtAux1PulseTime, "txtAux1PulseTime")
        Me.txtAux1PulseTime.Name = "txtAux1PulseTime"
        '
        'chkAux1KeypadToggle
        '
        Me.chkAux1KeypadToggle.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAux1KeypadToggle, "chkAux1KeypadToggle")
        Me.chkAux1KeypadToggle.Name = "chkAux1KeypadToggle"
        Me.chkAux1KeypadToggle.UseVisualStyleBackColor = False
        '
        'chkAux1PulseOutput
        '
        Me.chkAux1PulseOutput.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAux1PulseOutput, "chkAux1PulseOutput")
        Me.chkAux1PulseOutput.Name = "chkAux1PulseOutput"
        Me.chkAux1PulseOutput.UseVisualStyleBackColor = False
        '
        'chkAux1ReverseOutputOnArming
        '
        Me.chkAux1ReverseOutputOnArming.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAux1ReverseOutputOnArming, "chkAux1ReverseOutputOnArming")
        Me.chkAux1ReverseOutputOnArming.Name = "chkAux1ReverseOutputOnArming"
        Me.chkAux1ReverseOutputOnArming.UseVisualStyleBackColor = False
        '
        'chkAux1P141E6E
        '
        Me.chkAux1P141E6E.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAux1P141E6E, "chkAux1P141E6E")
        Me.chkAux1P141E6E.Name = "chkAux1P141E6E"
        Me.chkAux1P141E6E.UseVisualStyleBackColor = False
        '
        'chkAux1TelephoneRemoteToggle
        '
        Me.chkAux1TelephoneRemoteToggle.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAux1TelephoneRemoteToggle, "chkAux1TelephoneRemoteToggle")
        Me.chkAux1TelephoneRemoteToggle.Name = "chkAux1TelephoneRemoteToggle"
        Me.chkAux1TelephoneRemoteToggle.UseVisualStyleBackColor = False
        '
        'chkAux1MonitorArmed
        '
        Me.chkAux1MonitorArmed.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAux1MonitorArmed, "chkAux1MonitorArmed")
        Me.chkAux1MonitorArmed.Name = "chkAux1MonitorArmed"
        Me.chkAux1MonitorArmed.UseVisualStyleBackColor = False
        '
        'chkAux1Area2Armed
        '
        Me.chkAux1Area2Armed.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAux1Area2Armed, "chkAux1Area2Armed")
        Me.chkAux1Area2Armed.Name = "chkAux1Area2Armed"
        Me.chkAux1Area2Armed.UseVisualStyleBackColor = False
        '
        'chkAux1Area1Armed
        '
        Me.chkAux1Area1Armed.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAux1Area1Armed, "chkAux1Area1Armed")
        Me.chkAux1Area1Armed.Name = "chkAux1Area1Armed"
        Me.chkAux1Area1Armed.UseVisualStyleBackColor = False
        '
        'lblAux2PulseTime
        '
        Me.lblAux2PulseTime.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblAux2PulseTime, "lblAux2PulseTime")
        Me.lblAux2PulseTime.Name = "lblAux2PulseTime"
        '
        'txtAux2PulseTime
        '
        resources.ApplyResources(Me.txtAux2PulseTime, "txtAux2PulseTime")
        Me.txtAux2PulseTime.Name = "txtAux2PulseTime"
        '
        'chkAux2KeypadToggle
        '
        Me.chkAux2KeypadToggle.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAux2KeypadToggle, "chkAux2KeypadToggle")
        Me.chkAux2KeypadToggle.Name = "chkAux2KeypadToggle"
        Me.chkAux2KeypadToggle.UseVisualStyleBackColor = False
        '
        'chkAux2PulseOutput
        '
        Me.chkAux2PulseOutput.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAux2PulseOutput, "chkAux2PulseOutput")
        Me.chkAux2PulseOutput.Name = "chkAux2PulseOutput"
        Me.chkAux2PulseOutput.UseVisualStyleBackColor = False
        '
        'chkAux2ReverseOutputOnArming
        '
        Me.chkAux2ReverseOutputOnArming.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAux2ReverseOutputOnArming, "chkAux2ReverseOutputOnArming")
        Me.chkAux2ReverseOutputOnArming.Name = "chkAux2ReverseOutputOnArming"
        Me.chkAux2ReverseOutputOnArming.UseVisualStyleBackColor = False
        '
        'chkAux2P142E6E
        '
        Me.chkAux2P142E6E.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAux2P142E6E, "chkAux2P142E6E")
        Me.chkAux2P142E6E.Name = "chkAux2P142E6E"
        Me.chkAux2P142E6E.UseVisualStyleBackColor = False
        '
        'chkAux2TelephoneRemoteToggle
        '
        Me.chkAux2TelephoneRemoteToggle.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAux2TelephoneRemoteToggle, "chkAux2TelephoneRemoteToggle")
        Me.chkAux2TelephoneRemoteToggle.Name = "chkAux2TelephoneRemoteToggle"
        Me.chkAux2TelephoneRemoteToggle.UseVisualStyleBackColor = False
        '
        'chkAux2MonitorArmed
        '
        Me.chkAux2MonitorArmed.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAux2MonitorArmed, "chkAux2MonitorArmed")
        Me.chkAux2MonitorArmed.Name = "chkAux2MonitorArmed"
        Me.chkAux2MonitorArmed.UseVisualStyleBackColor = False
        '
        'chkAux2Area2Armed
        '
        Me.chkAux2Area2Armed.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAux2Area2Armed, "chkAux2Area2Armed")
        Me.chkAux2Area2Armed.Name = "chkAux2Area2Armed"
        Me.chkAux2Area2Armed.UseVisualStyleBackColor = False
        '
        'chkAux2Area1Armed
        '
        Me.chkAux2Area1Armed.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAux2Area1Armed, "chkAux2Area1Armed")
        Me.chkAux2Area1Armed.Name = "chkAux2Area1Armed"
        Me.chkAux2Area1Armed.UseVisualStyleBackColor = False
        '
        'lblAux4PulseTime
        '
        Me.lblAux4PulseTime.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblAux4PulseTime, "lblAux4PulseTime")
        Me.lblAux4PulseTime.Name = "lblAux4PulseTime"
        '
        'txtAux4PulseTime
        '
        resources.ApplyResources(Me.txtAux4PulseTime, "txtAux4PulseTime")
        Me.txtAux4PulseTime.Name = "txtAux4PulseTime"
        '
        'chkAux4KeypadToggle
        '
        Me.chkAux4KeypadToggle.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAux4KeypadToggle, "chkAux4KeypadToggle")
        Me.chkAux4KeypadToggle.Name = "chkAux4KeypadToggle"
        Me.chkAux4KeypadToggle.UseVisualStyleBackColor = False
        '
        'chkAux4PulseOutput
        '
        Me.chkAux4PulseOutput.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAux4PulseOutput, "chkAux4PulseOutput")
        Me.chkAux4PulseOutput.Name = "chkAux4PulseOutput"
        Me.chkAux4PulseOutput.UseVisualStyleBackColor = False
        '
        'chkAux4ReverseOutputOnArming
        '
        Me.chkAux4ReverseOutputOnArming.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAux4ReverseOutputOnArming, "chkAux4ReverseOutputOnArming")
        Me.chkAux4ReverseOutputOnArming.Name = "chkAux4ReverseOutputOnArming"
        Me.chkAux4ReverseOutputOnArming.UseVisualStyleBackColor = False
        '
        'chkAux4P144E6E
        '
        Me.chkAux4P144E6E.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAux4P144E6E, "chkAux4P144E6E")
        Me.chkAux4P144E6E.Name = "chkAux4P144E6E"
        Me.chkAux4P144E6E.UseVisualStyleBackColor = False
        '
        'chkAux4TelephoneRemoteToggle
        '
        Me.chkAux4TelephoneRemoteToggle.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAux4TelephoneRemoteToggle, "chkAux4TelephoneRemoteToggle")
        Me.chkAux4TelephoneRemoteToggle.Name = "chkAux4TelephoneRemoteToggle"
        Me.chkAux4TelephoneRemoteToggle.UseVisualStyleBackColor = False
        '
        'chkAux4MonitorArmed
        '
        Me.chkAux4MonitorArmed.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAux4MonitorArmed, "chkAux4MonitorArmed")
        Me.chkAux4MonitorArmed.Name = "chkAux4MonitorArmed"
        Me.chkAux4MonitorArmed.UseVisualStyleBackColor = False
        '
        'chkAux4Area2Armed
        '
        Me.chkAux4Area2Armed.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAux4Area2Armed, "chkAux4Area2Armed")
        Me.chkAux4Area2Armed.Name = "chkAux4Area2Armed"
        Me.chkAux4Area2Armed.UseVisualStyleBackColor = False
        '
        'chkAux4Area1Armed
        '
        Me.chkAux4Area1Armed.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAux4Area1Armed, "chkAux4Area1Armed")
        Me.chkAux4Area1Armed.Name = "chkAux4Area1Armed"
        Me.chkAux4Area1Armed.UseVisualStyleBackColor = False
        '
        'lblAux3PulseTime
        '
        Me.lblAux3PulseTime.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblAux3PulseTime, "lblAux3PulseTime")
        Me.lblAux3PulseTime.Name = "lblAux3PulseTime"
        '
        'txtAux3PulseTime
        '
        resources.ApplyResources(Me.txtAux3PulseTime, "txtAux3PulseTime")
        Me.txtAux3PulseTime.Name = "txtAux3PulseTime"
        '
        'chkAux3KeypadToggle
        '
        Me.chkAux3KeypadToggle.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAux3KeypadToggle, "chkAux3KeypadToggle")
        Me.chkAux3KeypadToggle.Name = "chkAux3KeypadToggle"
        Me.chkAux3KeypadToggle.UseVisualStyleBackColor = False
        '
        'chkAux3PulseOutput
        '
        Me.chkAux3PulseOutput.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAux3PulseOutput, "chkAux3PulseOutput")
        Me.chkAux3PulseOutput.Name = "chkAux3PulseOutput"
        Me.chkAux3PulseOutput.UseVisualStyleBackColor = False
        '
        'chkAux3ReverseOutputOnArming
        '
        Me.chkAux3ReverseOutputOnArming.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAux3ReverseOutputOnArming, "chkAux3ReverseOutputOnArming")
        Me.chkAux3ReverseOutputOnArming.Name = "chkAux3ReverseOutputOnArming"
        Me.chkAux3ReverseOutputOnArming.UseVisualStyleBackColor = False
        '
        'chkAux3P143E6E
        '
        Me.chkAux3P143E6E.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAux3P143E6E, "chkAux3P143E6E")
        Me.chkAux3P143E6E.Name = "chkAux3P143E6E"
        Me.chkAux3P143E6E.UseVisualStyleBackColor = False
        '
        'chkAux3TelephoneRemoteToggle
        '
        Me.chkAux3TelephoneRemoteToggle.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAux3TelephoneRemoteToggle, "chkAux3TelephoneRemoteToggle")
        Me.chkAux3TelephoneRemoteToggle.Name = "chkAux3TelephoneRemoteToggle"
        Me.chkAux3TelephoneRemoteToggle.UseVisualStyleBackColor = False
        '
        'chkAux3MonitorArmed
        '
        Me.chkAux3MonitorArmed.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAux3MonitorArmed, "chkAux3MonitorArmed")
        Me.chkAux3MonitorArmed.Name = "chkAux3MonitorArmed"
        Me.chkAux3MonitorArmed.UseVisualStyleBackColor = False
        '
        'chkAux3Area2Armed
        '
        Me.chkAux3Area2Armed.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAux3Area2Armed, "chkAux3Area2Armed")
        Me.chkAux3Area2Armed.Name = "chkAux3Area2Armed"
        Me.chkAux3Area2Armed.UseVisualStyleBackColor = False
        '
        'chkAux3Area1Armed
        '
        Me.chkAux3Area1Armed.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAux3Area1Armed, "chkAux3Area1Armed")
        Me.chkAux3Area1Armed.Name = "chkAux3Area1Armed"
        Me.chkAux3Area1Armed.UseVisualStyleBackColor = False
        '
        'grpAux4Output
        '
        Me.grpAux4Output.Controls.Add(Me.lblAux4PulseTime)
        Me.grpAux4Output.Controls.Add(Me.txtAux4PulseTime)
        Me.grpAux4Output.Controls.Add(Me.radAux4P124E7E)
        Me.grpAux4Output.Controls.Add(Me.radAux4DiallerReportFail)
        Me.grpAux4Output.Controls.Add(Me.chkAux4KeypadToggle)
        Me.grpAux4Output.Controls.Add(Me.radAux4P124E4E)
        Me.grpAux4Output.Controls.Add(Me.chkAux4PulseOutput)
        Me.grpAux4Output.Controls.Add(Me.radAux4AutoTimer)
        Me.grpAux4Output.Controls.Add(Me.chkAux4ReverseOutputOnArming)
        Me.grpAux4Output.Controls.Add(Me.chkAux4P144E6E)
        Me.grpAux4Output.Controls.Add(Me.radAux4ExtensionSonalert)
        Me.grpAux4Output.Controls.Add(Me.chkAux4TelephoneRemoteToggle)
        Me.grpAux4Output.Controls.Add(Me.radAux4P124E6E)
        Me.grpAux4Output.Controls.Add(Me.chkAux4MonitorArmed)
        Me.grpAux4Output.Controls.Add(Me.radAux4Reader)
        Me.grpAux4Output.Controls.Add(Me.chkAux4Area2Armed)
        Me.grpAux4Output.Controls.Add(Me.radAux4P124E1E)
        Me.grpAux4Output.Controls.Add(Me.chkAux4Area1Armed)
        resources.ApplyResources(Me.grpAux4Output, "grpAux4Output")
        Me.grpAux4Output.Name = "grpAux4Output"
        Me.grpAux4Output.TabStop = False
        '
        'radAux4P124E7E
        '
        Me.radAux4P124E7E.AutoCheck = False
        Me.radAux4P124E7E.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux4P124E7E, "radAux4P124E7E")
        Me.radAux4P124E7E.Name = "radAux4P124E7E"
        Me.radAux4P124E7E.UseVisualStyleBackColor = False
        '
        'radAux4DiallerReportFail
        '
        Me.radAux4DiallerReportFail.AutoCheck = False
        Me.radAux4DiallerReportFail.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux4DiallerReportFail, "radAux4DiallerReportFail")
        Me.radAux4DiallerReportFail.Name = "radAux4DiallerReportFail"
        Me.radAux4DiallerReportFail.UseVisualStyleBackColor = False
        '
        'radAux4P124E4E
        '
        Me.radAux4P124E4E.AutoCheck = False
        Me.radAux4P124E4E.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux4P124E4E, "radAux4P124E4E")
        Me.radAux4P124E4E.Name = "radAux4P124E4E"
        Me.radAux4P124E4E.UseVisualStyleBackColor = False
        '
        'radAux4AutoTimer
        '
        Me.radAux4AutoTimer.AutoCheck = False
        Me.radAux4AutoTimer.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux4AutoTimer, "radAux4AutoTimer")
        Me.radAux4AutoTimer.Name = "radAux4AutoTimer"
        Me.radAux4AutoTimer.UseVisualStyleBackColor = False
        '
        'radAux4ExtensionSonalert
        '
        Me.radAux4ExtensionSonalert.AutoCheck = False
        Me.radAux4ExtensionSonalert.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux4ExtensionSonalert, "radAux4ExtensionSonalert")
        Me.radAux4ExtensionSonalert.Name = "radAux4ExtensionSonalert"
        Me.radAux4ExtensionSonalert.UseVisualStyleBackColor = False
        '
        'radAux4P124E6E
        '
        Me.radAux4P124E6E.AutoCheck = False
        Me.radAux4P124E6E.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux4P124E6E, "radAux4P124E6E")
        Me.radAux4P124E6E.Name = "radAux4P124E6E"
        Me.radAux4P124E6E.UseVisualStyleBackColor = False
        '
        'radAux4Reader
        '
        Me.radAux4Reader.AutoCheck = False
        Me.radAux4Reader.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux4Reader, "radAux4Reader")
        Me.radAux4Reader.Name = "radAux4Reader"
        Me.radAux4Reader.UseVisualStyleBackColor = False
        '
        'radAux4P124E1E
        '
        Me.radAux4P124E1E.AutoCheck = False
        Me.radAux4P124E1E.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux4P124E1E, "radAux4P124E1E")
        Me.radAux4P124E1E.Name = "radAux4P124E1E"
        Me.radAux4P124E1E.UseVisualStyleBackColor = False
        '
        'grpAux3Output
        '
        Me.grpAux3Output.Controls.Add(Me.lblAux3PulseTime)
        Me.grpAux3Output.Controls.Add(Me.txtAux3PulseTime)
        Me.grpAux3Output.Controls.Add(Me.radAux3P123E2E)
        Me.grpAux3Output.Controls.Add(Me.radAux3P123E7E)
        Me.grpAux3Output.Controls.Add(Me.chkAux3KeypadToggle)
        Me.grpAux3Output.Controls.Add(Me.radAux3P123E5E)
        Me.grpAux3Output.Controls.Add(Me.chkAux3PulseOutput)
        Me.grpAux3Output.Controls.Add(Me.radAux3P123E4E)
        Me.grpAux3Output.Controls.Add(Me.chkAux3ReverseOutputOnArming)
        Me.grpAux3Output.Controls.Add(Me.radAux3AutoTimer)
        Me.grpAux3Output.Controls.Add(Me.chkAux3P143E6E)
        Me.grpAux3Output.Controls.Add(Me.radAux3P123E6E)
        Me.grpAux3Output.Controls.Add(Me.chkAux3TelephoneRemoteToggle)
        Me.grpAux3Output.Controls.Add(Me.radAux3Reader)
        Me.grpAux3Output.Controls.Add(Me.chkAux3MonitorArmed)
        Me.grpAux3Output.Controls.Add(Me.radAux3P123E1E)
        Me.grpAux3Output.Controls.Add(Me.chkAux3Area2Armed)
        Me.grpAux3Output.Controls.Add(Me.chkAux3Area1Armed)
        resources.ApplyResources(Me.grpAux3Output, "grpAux3Output")
        Me.grpAux3Output.Name = "grpAux3Output"
        Me.grpAux3Output.TabStop = False
        '
        'radAux3P123E2E
        '
        Me.radAux3P123E2E.AutoCheck = False
        Me.radAux3P123E2E.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux3P123E2E, "radAux3P123E2E")
        Me.radAux3P123E2E.Name = "radAux3P123E2E"
        Me.radAux3P123E2E.UseVisualStyleBackColor = False
        '
        'radAux3P123E7E
        '
        Me.radAux3P123E7E.AutoCheck = False
        Me.radAux3P123E7E.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux3P123E7E, "radAux3P123E7E")
        Me.radAux3P123E7E.Name = "radAux3P123E7E"
        Me.radAux3P123E7E.UseVisualStyleBackColor = False
        '
        'radAux3P123E5E
        '
        Me.radAux3P123E5E.AutoCheck = False
        Me.radAux3P123E5E.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux3P123E5E, "radAux3P123E5E")
        Me.radAux3P123E5E.Name = "radAux3P123E5E"
        Me.radAux3P123E5E.UseVisualStyleBackColor = False
        '
        'radAux3P123E4E
        '
        Me.radAux3P123E4E.AutoCheck = False
        Me.radAux3P123E4E.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux3P123E4E, "radAux3P123E4E")
        Me.radAux3P123E4E.Name = "radAux3P123E4E"
        Me.radAux3P123E4E.UseVisualStyleBackColor = False
        '
        'radAux3AutoTimer
        '
        Me.radAux3AutoTimer.AutoCheck = False
        Me.radAux3AutoTimer.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux3AutoTimer, "radAux3AutoTimer")
        Me.radAux3AutoTimer.Name = "radAux3AutoTimer"
        Me.radAux3AutoTimer.UseVisualStyleBackColor = False
        '
        'radAux3P123E6E
        '
        Me.radAux3P123E6E.AutoCheck = False
        Me.radAux3P123E6E.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux3P123E6E, "radAux3P123E6E")
        Me.radAux3P123E6E.Name = "radAux3P123E6E"
        Me.radAux3P123E6E.UseVisualStyleBackColor = False
        '
        'radAux3Reader
        '
        Me.radAux3Reader.AutoCheck = False
        Me.radAux3Reader.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux3Reader, "radAux3Reader")
        Me.radAux3Reader.Name = "radAux3Reader"
        Me.radAux3Reader.UseVisualStyleBackColor = False
        '
        'radAux3P123E1E
        '
        Me.radAux3P123E1E.AutoCheck = False
        Me.radAux3P123E1E.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux3P123E1E, "radAux3P123E1E")
        Me.radAux3P123E1E.Name = "radAux3P123E1E"
        Me.radAux3P123E1E.UseVisualStyleBackColor = False
        '
        'grpAux2Output
        '
        Me.grpAux2Output.Controls.Add(Me.lblAux2PulseTime)
        Me.grpAux2Output.Controls.Add(Me.txtAux2PulseTime)
        Me.grpAux2Output.Controls.Add(Me.radAux2TelephoneLineFail)
        Me.grpAux2Output.Controls.Add(Me.radAux2Supervision)
        Me.grpAux2Output.Controls.Add(Me.chkAux2KeypadToggle)
        Me.grpAux2Output.Controls.Add(Me.radAux2RadioAuxButtonToggle)
        Me.grpAux2Output.Controls.Add(Me.chkAux2PulseOutput)
        Me.grpAux2Output.Controls.Add(Me.radAux2RemoteControl)
        Me.grpAux2Output.Controls.Add(Me.chkAux2ReverseOutputOnArming)
        Me.grpAux2Output.Controls.Add(Me.radAux2DoorOpen)
        Me.grpAux2Output.Controls.Add(Me.chkAux2P142E6E)
        Me.grpAux2Output.Controls.Add(Me.radAux2Reader)
        Me.grpAux2Output.Controls.Add(Me.chkAux2TelephoneRemoteToggle)
        Me.grpAux2Output.Controls.Add(Me.radAux2RadioAuxButtonPulse)
        Me.grpAux2Output.Controls.Add(Me.chkAux2MonitorArmed)
        Me.grpAux2Output.Controls.Add(Me.radAux2Zone)
        Me.grpAux2Output.Controls.Add(Me.chkAux2Area2Armed)
        Me.grpAux2Output.Controls.Add(Me.chkAux2Area1Armed)
        resources.ApplyResources(Me.grpAux2Output, "grpAux2Output")
        Me.grpAux2Output.Name = "grpAux2Output"
        Me.grpAux2Output.TabStop = False
        '
        'radAux2TelephoneLineFail
        '
        Me.radAux2TelephoneLineFail.AutoCheck = False
        Me.radAux2TelephoneLineFail.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux2TelephoneLineFail, "radAux2TelephoneLineFail")
        Me.radAux2TelephoneLineFail.Name = "radAux2TelephoneLineFail"
        Me.radAux2TelephoneLineFail.UseVisualStyleBackColor = False
        '
        'radAux2Supervision
        '
        Me.radAux2Supervision.AutoCheck = False
        Me.radAux2Supervision.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux2Supervision, "radAux2Supervision")
        Me.radAux2Supervision.Name = "radAux2Supervision"
        Me.radAux2Supervision.UseVisualStyleBackColor = False
        '
        'radAux2RadioAuxButtonToggle
        '
        Me.radAux2RadioAuxButtonToggle.AutoCheck = False
        Me.radAux2RadioAuxButtonToggle.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux2RadioAuxButtonToggle, "radAux2RadioAuxButtonToggle")
        Me.radAux2RadioAuxButtonToggle.Name = "radAux2RadioAuxButtonToggle"
        Me.radAux2RadioAuxButtonToggle.UseVisualStyleBackColor = False
        '
        'radAux2RemoteControl
        '
        Me.radAux2RemoteControl.AutoCheck = False
        Me.radAux2RemoteControl.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux2RemoteControl, "radAux2RemoteControl")
        Me.radAux2RemoteControl.Name = "radAux2RemoteControl"
        Me.radAux2RemoteControl.UseVisualStyleBackColor = False
        '
        'radAux2DoorOpen
        '
        Me.radAux2DoorOpen.AutoCheck = False
        Me.radAux2DoorOpen.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux2DoorOpen, "radAux2DoorOpen")
        Me.radAux2DoorOpen.Name = "radAux2DoorOpen"
        Me.radAux2DoorOpen.UseVisualStyleBackColor = False
        '
        'radAux2Reader
        '
        Me.radAux2Reader.AutoCheck = False
        Me.radAux2Reader.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux2Reader, "radAux2Reader")
        Me.radAux2Reader.Name = "radAux2Reader"
        Me.radAux2Reader.UseVisualStyleBackColor = False
        '
        'radAux2RadioAuxButtonPulse
        '
        Me.radAux2RadioAuxButtonPulse.AutoCheck = False
        Me.radAux2RadioAuxButtonPulse.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux2RadioAuxButtonPulse, "radAux2RadioAuxButtonPulse")
        Me.radAux2RadioAuxButtonPulse.Name = "radAux2RadioAuxButtonPulse"
        Me.radAux2RadioAuxButtonPulse.UseVisualStyleBackColor = False
        '
        'radAux2Zone
        '
        Me.radAux2Zone.AutoCheck = False
        Me.radAux2Zone.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux2Zone, "radAux2Zone")
        Me.radAux2Zone.Name = "radAux2Zone"
        Me.radAux2Zone.UseVisualStyleBackColor = False
        '
        'grpAux1Output
        '
        Me.grpAux1Output.Controls.Add(Me.lblAux1PulseTime)
        Me.grpAux1Output.Controls.Add(Me.txtAux1PulseTime)
        Me.grpAux1Output.Controls.Add(Me.radAux1P121E5E)
        Me.grpAux1Output.Controls.Add(Me.radAux1Supervision)
        Me.grpAux1Output.Controls.Add(Me.chkAux1KeypadToggle)
        Me.grpAux1Output.Controls.Add(Me.radAux1RadioPanicButtonToggle)
        Me.grpAux1Output.Controls.Add(Me.chkAux1PulseOutput)
        Me.grpAux1Output.Controls.Add(Me.radAux1P121E6E)
        Me.grpAux1Output.Controls.Add(Me.chkAux1ReverseOutputOnArming)
        Me.grpAux1Output.Controls.Add(Me.radAux1DoorOpen)
        Me.grpAux1Output.Controls.Add(Me.chkAux1P141E6E)
        Me.grpAux1Output.Controls.Add(Me.radAux1Reader)
        Me.grpAux1Output.Controls.Add(Me.chkAux1TelephoneRemoteToggle)
        Me.grpAux1Output.Controls.Add(Me.radAux1RadioPanicButtonPulse)
        Me.grpAux1Output.Controls.Add(Me.chkAux1MonitorArmed)
        Me.grpAux1Output.Controls.Add(Me.radAux1Zone)
        Me.grpAux1Output.Controls.Add(Me.chkAux1Area2Armed)
        Me.grpAux1Output.Controls.Add(Me.chkAux1Area1Armed)
        resources.ApplyResources(Me.grpAux1Output, "grpAux1Output")
        Me.grpAux1Output.Name = "grpAux1Output"
        Me.grpAux1Output.TabStop = False
        '
        'radAux1P121E5E
        '
        Me.radAux1P121E5E.AutoCheck = False
        Me.radAux1P121E5E.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux1P121E5E, "radAux1P121E5E")
        Me.radAux1P121E5E.Name = "radAux1P121E5E"
        Me.radAux1P121E5E.UseVisualStyleBackColor = False
        '
        'radAux1Supervision
        '
        Me.radAux1Supervision.AutoCheck = False
        Me.radAux1Supervision.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux1Supervision, "radAux1Supervision")
        Me.radAux1Supervision.Name = "radAux1Supervision"
        Me.radAux1Supervision.UseVisualStyleBackColor = False
        '
        'radAux1RadioPanicButtonToggle
        '
        Me.radAux1RadioPanicButtonToggle.AutoCheck = False
        Me.radAux1RadioPanicButtonToggle.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux1RadioPanicButtonToggle, "radAux1RadioPanicButtonToggle")
        Me.radAux1RadioPanicButtonToggle.Name = "radAux1RadioPanicButtonToggle"
        Me.radAux1RadioPanicButtonToggle.UseVisualStyleBackColor = False
        '
        'radAux1P121E6E
        '
        Me.radAux1P121E6E.AutoCheck = False
        Me.radAux1P121E6E.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux1P121E6E, "radAux1P121E6E")
        Me.radAux1P121E6E.Name = "radAux1P121E6E"
        Me.radAux1P121E6E.UseVisualStyleBackColor = False
        '
        'radAux1DoorOpen
        '
        Me.radAux1DoorOpen.AutoCheck = False
        Me.radAux1DoorOpen.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux1DoorOpen, "radAux1DoorOpen")
        Me.radAux1DoorOpen.Name = "radAux1DoorOpen"
        Me.radAux1DoorOpen.UseVisualStyleBackColor = False
        '
        'radAux1Reader
        '
        Me.radAux1Reader.AutoCheck = False
        Me.radAux1Reader.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux1Reader, "radAux1Reader")
        Me.radAux1Reader.Name = "radAux1Reader"
        Me.radAux1Reader.UseVisualStyleBackColor = False
        '
        'radAux1RadioPanicButtonPulse
        '
        Me.radAux1RadioPanicButtonPulse.AutoCheck = False
        Me.radAux1RadioPanicButtonPulse.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux1RadioPanicButtonPulse, "radAux1RadioPanicButtonPulse")
        Me.radAux1RadioPanicButtonPulse.Name = "radAux1RadioPanicButtonPulse"
        Me.radAux1RadioPanicButtonPulse.UseVisualStyleBackColor = False
        '
        'radAux1Zone
        '
        Me.radAux1Zone.AutoCheck = False
        Me.radAux1Zone.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux1Zone, "radAux1Zone")
        Me.radAux1Zone.Name = "radAux1Zone"
        Me.radAux1Zone.UseVisualStyleBackColor = False
        '
        'grpAux5Output
        '
        Me.grpAux5Output.Controls.Add(Me.lblAux5PulseTime)
        Me.grpAux5Output.Controls.Add(Me.txtAux5PulseTime)
        Me.grpAux5Output.Controls.Add(Me.chkAux5KeypadToggle)
        Me.grpAux5Output.Controls.Add(Me.chkAux5PulseOutput)
        Me.grpAux5Output.Controls.Add(Me.chkAux5Reader)
        Me.grpAux5Output.Controls.Add(Me.CheckBox4)
        Me.grpAux5Output.Controls.Add(Me.chkAux5TelephoneRemoteToggle)
        Me.grpAux5Output.Controls.Add(Me.CheckBox6)
        Me.grpAux5Output.Controls.Add(Me.CheckBox7)
        Me.grpAux5Output.Controls.Add(Me.CheckBox8)
        resources.ApplyResources(Me.grpAux5Output, "grpAux5Output")
        Me.grpAux5Output.Name = "grpAux5Output"
        Me.grpAux5Output.TabStop = False
        '
        'lblAux5PulseTime
        '
        Me.lblAux5PulseTime.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblAux5PulseTime, "lblAux5PulseTime")
        Me.lblAux5PulseTime.Name = "lblAux5PulseTime"
        '
        'txtAux5PulseTime
        '
        resources.ApplyResources(Me.txtAux5PulseTime, "txtAux5PulseTime")
        Me.txtAux5PulseTime.Name = "txtAux5PulseTime"
        '
        'chkAux5KeypadToggle
        '
        Me.chkAux5KeypadToggle.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAux5KeypadToggle, "chkAux5KeypadToggle")
        Me.chkAux5KeypadToggle.Name = "chkAux5KeypadToggle"
        Me.chkAux5KeypadToggle.UseVisualStyleBackColor = False
        '
        'chkAux5PulseOutput
        '
        Me.chkAux5PulseOutput.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAux5PulseOutput, "chkAux5PulseOutput")
        Me.chkAux5PulseOutput.Name = "chkAux5PulseOutput"
        Me.chkAux5PulseOutput.UseVisualStyleBackColor = False
        '
        'chkAux5Reader
        '
        Me.chkAux5Reader.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAux5Reader, "chkAux5Reader")
        Me.chkAux5Reader.Name = "chkAux5Reader"
        Me.chkAux5Reader.UseVisualStyleBackColor = False
        '
        'CheckBox4
        '
        Me.CheckBox4.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.CheckBox4, "CheckBox4")
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.UseVisualStyleBackColor = False
        '
        'chkAux5TelephoneRemoteToggle
        '
        Me.chkAux5TelephoneRemoteToggle.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAux5TelephoneRemoteToggle, "chkAux5TelephoneRemoteToggle")
        Me.chkAux5TelephoneRemoteToggle.Name = "chkAux5TelephoneRemoteToggle"
        Me.chkAux5TelephoneRemoteToggle.UseVisualStyleBackColor = False
        '
        'CheckBox6
        '
        Me.CheckBox6.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.CheckBox6, "CheckBox6")
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.UseVisualStyleBackColor = False
        '
        'CheckBox7
        '
        Me.CheckBox7.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.CheckBox7, "CheckBox7")
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.UseVisualStyleBackColor = False
        '
        'CheckBox8
        '
        Me.CheckBox8.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.CheckBox8, "CheckBox8")
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.UseVisualStyleBackColor = False
        '
        'grpAux6Output
        '
        Me.grpAux6Output.Controls.Add(Me.lblAux6PulseTime)
        Me.grpAux6Output.Controls.Add(Me.txtAux6PulseTime)
        Me.grpAux6Output.Controls.Add(Me.chkAux6KeypadToggle)
        Me.grpAux6Output.Controls.Add(Me.chkAux6PulseOutput)
        Me.grpAux6Output.Controls.Add(Me.chkAux6Reader)
        Me.grpAux6Output.Controls.Add(Me.CheckBox12)
        Me.grpAux6Output.Controls.Add(Me.chkAux6TelephoneRemoteToggle)
        Me.grpAux6Output.Controls.Add(Me.CheckBox14)
        Me.grpAux6Output.Controls.Add(Me.CheckBox15)
        Me.grpAux6Output.Controls.Add(Me.CheckBox16)
        resources.ApplyResources(Me.grpAux6Output, "grpAux6Output")
        Me.grpAux6Output.Name = "grpAux6Output"
        Me.grpAux6Output.TabStop = False
        '
        'lblAux6PulseTime
        '
        Me.lblAux6PulseTime.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblAux6PulseTime, "lblAux6PulseTime")
        Me.lblAux6PulseTime.Name = "lblAux6PulseTime"
        '
        'txtAux6PulseTime
        '
        resources.ApplyResources(Me.txtAux6PulseTime, "txtAux6PulseTime")
        Me.txtAux6PulseTime.Name = "txtAux6PulseTime"
        '
        'chkAux6KeypadToggle
        '
        Me.chkAux6KeypadToggle.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAux6KeypadToggle, "chkAux6KeypadToggle")
        Me.chkAux6KeypadToggle.Name = "chkAux6KeypadToggle"
        Me.chkAux6KeypadToggle.UseVisualStyleBackColor = False
        '
        'chkAux6PulseOutput
        '
        Me.chkAux6PulseOutput.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAux6PulseOutput, "chkAux6PulseOutput")
        Me.chkAux6PulseOutput.Name = "chkAux6PulseOutput"
        Me.chkAux6PulseOutput.UseVisualStyleBackColor = False
        '
        'chkAux6Reader
        '
        Me.chkAux6Reader.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAux6Reader, "chkAux6Reader")
        Me.chkAux6Reader.Name = "chkAux6Reader"
        Me.chkAux6Reader.UseVisualStyleBackColor = False
        '
        'CheckBox12
        '
        Me.CheckBox12.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.CheckBox12, "CheckBox12")
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.UseVisualStyleBackColor = False
        '
        'chkAux6TelephoneRemoteToggle
        '
        Me.chkAux6TelephoneRemoteToggle.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAux6TelephoneRemoteToggle, "chkAux6TelephoneRemoteToggle")
        Me.chkAux6TelephoneRemoteToggle.Name = "chkAux6TelephoneRemoteToggle"
        Me.chkAux6TelephoneRemoteToggle.UseVisualStyleBackColor = False
        '
        'CheckBox14
        '
        Me.CheckBox14.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.CheckBox14, "CheckBox14")
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.UseVisualStyleBackColor = False
        '
        'CheckBox15
        '
        Me.CheckBox15.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.CheckBox15, "CheckBox15")
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.UseVisualStyleBackColor = False
        '
        'CheckBox16
        '
        Me.CheckBox16.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.CheckBox16, "CheckBox16")
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.UseVisualStyleBackColor = False
        '
        'grpAux7Output
        '
        Me.grpAux7Output.Controls.Add(Me.lblAux7PulseTime)
        Me.grpAux7Output.Controls.Add(Me.txtAux7PulseTime)
        Me.grpAux7Output.Controls.Add(Me.chkAux7KeypadToggle)
        Me.grpAux7Output.Controls.Add(Me.chkAux7PulseOutput)
        Me.grpAux7Output.Controls.Add(Me.chkAux7Reader)
        Me.grpAux7Output.Controls.Add(Me.CheckBox20)
        Me.grpAux7Output.Controls.Add(Me.chkAux7TelephoneRemoteToggle)
        Me.grpAux7Output.Controls.Add(Me.CheckBox22)
        Me.grpAux7Output.Controls.Add(Me.CheckBox23)
        Me.grpAux7Output.Controls.Add(Me.CheckBox24)
        resources.ApplyResources(Me.grpAux7Output, "grpAux7Output")
        Me.grpAux7Output.Name = "grpAux7Output"
        Me.grpAux7Output.TabStop = False
        '
        'lblAux7PulseTime
        '
        Me.lblAux7PulseTime.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblAux7PulseTime, "lblAux7PulseTime")
        Me.lblAux7PulseTime.Name = "lblAux7PulseTime"
        '
        'txtAux7PulseTime
        '
        resources.ApplyResources(Me.txtAux7PulseTime, "txtAux7PulseTime")
        Me.txtAux7PulseTime.Name = "txtAux7PulseTime"
        '
        'chkAux7KeypadToggle
        '
        Me.chkAux7KeypadToggle.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAux7KeypadToggle, "chkAux7KeypadToggle")
        Me.chkAux7KeypadToggle.Name = "chkAux7KeypadToggle"
        Me.chkAux7KeypadToggle.UseVisualStyleBackColor = False
        '
        'chkAux7PulseOutput
        '
        Me.chkAux7PulseOutput.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAux7PulseOutput, "chkAux7PulseOutput")
        Me.chkAux7PulseOutput.Name = "chkAux7PulseOutput"
        Me.chkAux7PulseOutput.UseVisualStyleBackColor = False
        '
        'chkAux7Reader
        '
        Me.chkAux7Reader.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAux7Reader, "chkAux7Reader")
        Me.chkAux7Reader.Name = "chkAux7Reader"
        Me.chkAux7Reader.UseVisualStyleBackColor = False
        '
        'CheckBox20
        '
        Me.CheckBox20.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.CheckBox20, "CheckBox20")
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.UseVisualStyleBackColor = False
        '
        'chkAux7TelephoneRemoteToggle
        '
        Me.chkAux7TelephoneRemoteToggle.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAux7TelephoneRemoteToggle, "chkAux7TelephoneRemoteToggle")
        Me.chkAux7TelephoneRemoteToggle.Name = "chkAux7TelephoneRemoteToggle"
        Me.chkAux7TelephoneRemoteToggle.UseVisualStyleBackColor = False
        '
        'CheckBox22
        '
        Me.CheckBox22.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.CheckBox22, "CheckBox22")
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.UseVisualStyleBackColor = False
        '
        'CheckBox23
        '
        Me.CheckBox23.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.CheckBox23, "CheckBox23")
        Me.CheckBox23.Name = "CheckBox23"
        Me.CheckBox23.UseVisualStyleBackColor = False
        '
        'CheckBox24
        '
        Me.CheckBox24.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.CheckBox24, "CheckBox24")
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.UseVisualStyleBackColor = False
        '
        'grpAux8Output
        '
        Me.grpAux8Output.Controls.Add(Me.lblAux8PulseTime)
        Me.grpAux8Output.Controls.Add(Me.txtAux8PulseTime)
        Me.grpAux8Output.Controls.Add(Me.chkAux8KeypadToggle)
        Me.grpAux8Output.Controls.Add(Me.chkAux8PulseOutput)
        Me.grpAux8Output.Controls.Add(Me.chkAux8Reader)
        Me.grpAux8Output.Controls.Add(Me.CheckBox28)
        Me.grpAux8Output.Controls.Add(Me.chkAux8TelephoneRemoteToggle)
        Me.grpAux8Output.Controls.Add(Me.CheckBox30)
        Me.grpAux8Output.Controls.Add(Me.CheckBox31)
        Me.grpAux8Output.Controls.Add(Me.CheckBox32)
        resources.ApplyResources(Me.grpAux8Output, "grpAux8Output")
        Me.grpAux8Output.Name = "grpAux8Output"
        Me.grpAux8Output.TabStop = False
        '
        'lblAux8PulseTime
        '
        Me.lblAux8PulseTime.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblAux8PulseTime, "lblAux8PulseTime")
        Me.lblAux8PulseTime.Name = "lblAux8PulseTime"
        '
        'txtAux8PulseTime
        '
        resources.ApplyResources(Me.txtAux8PulseTime, "txtAux8PulseTime")
        Me.txtAux8PulseTime.Name = "txtAux8PulseTime"
        '
        'chkAux8KeypadToggle
        '
        Me.chkAux8KeypadToggle.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAux8KeypadToggle, "chkAux8KeypadToggle")
        Me.chkAux8KeypadToggle.Name = "chkAux8KeypadToggle"
        Me.chkAux8KeypadToggle.UseVisualStyleBackColor = False
        '
        'chkAux8PulseOutput
        '
        Me.chkAux8PulseOutput.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAux8PulseOutput, "chkAux8PulseOutput")
        Me.chkAux8PulseOutput.Name = "chkAux8PulseOutput"
        Me.chkAux8PulseOutput.UseVisualStyleBackColor = False
        '
        'chkAux8Reader
        '
        Me.chkAux8Reader.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAux8Reader, "chkAux8Reader")
        Me.chkAux8Reader.Name = "chkAux8Reader"
        Me.chkAux8Reader.UseVisualStyleBackColor = False
        '
        'CheckBox28
        '
        Me.CheckBox28.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.CheckBox28, "CheckBox28")
        Me.CheckBox28.Name = "CheckBox28"
        Me.CheckBox28.UseVisualStyleBackColor = False
        '
        'chkAux8TelephoneRemoteToggle
        '
        Me.chkAux8TelephoneRemoteToggle.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAux8TelephoneRemoteToggle, "chkAux8TelephoneRemoteToggle")
        Me.chkAux8TelephoneRemoteToggle.Name = "chkAux8TelephoneRemoteToggle"
        Me.chkAux8TelephoneRemoteToggle.UseVisualStyleBackColor = False
        '
        'CheckBox30
        '
        Me.CheckBox30.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.CheckBox30, "CheckBox30")
        Me.CheckBox30.Name = "CheckBox30"
        Me.CheckBox30.UseVisualStyleBackColor = False
        '
        'CheckBox31
        '
        Me.CheckBox31.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.CheckBox31, "CheckBox31")
        Me.CheckBox31.Name = "CheckBox31"
        Me.CheckBox31.UseVisualStyleBackColor = False
        '
        'CheckBox32
        '
        Me.CheckBox32.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.CheckBox32, "CheckBox32")
        Me.CheckBox32.Name = "CheckBox32"
        Me.CheckBox32.UseVisualStyleBackColor = False
        '
        'pageD8_D16AuxilaryOutputV60
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grpAux7Output)
        Me.Controls.Add(Me.grpAux8Output)
        Me.Controls.Add(Me.grpAux6Output)
        Me.Controls.Add(Me.grpAux5Output)
        Me.Controls.Add(Me.grpAux4Output)
        Me.Controls.Add(Me.grpAux3Output)
        Me.Controls.Add(Me.grpAux2Output)
        Me.Controls.Add(Me.grpAux1Output)
        Me.Name = "pageD8_D16AuxilaryOutputV60"
        Me.grpAux4Output.ResumeLayout(False)
        Me.grpAux4Output.PerformLayout()
        Me.grpAux3Output.ResumeLayout(False)
        Me.grpAux3Output.PerformLayout()
        Me.grpAux2Output.ResumeLayout(False)
        Me.grpAux2Output.PerformLayout()
        Me.grpAux1Output.ResumeLayout(False)
        Me.grpAux1Output.PerformLayout()
        Me.grpAux5Output.ResumeLayout(False)
        Me.grpAux5Output.PerformLayout()
        Me.grpAux6Output.ResumeLayout(False)
        Me.grpAux6Output.PerformLayout()
        Me.grpAux7Output.ResumeLayout(False)
        Me.grpAux7Output.PerformLayout()
        Me.grpAux8Output.ResumeLayout(False)
        Me.grpAux8Output.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chkAux1Area1Armed As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux1KeypadToggle As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux1PulseOutput As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux1ReverseOutputOnArming As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux1P141E6E As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux1TelephoneRemoteToggle As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux1MonitorArmed As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux1Area2Armed As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux2KeypadToggle As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux2PulseOutput As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux2ReverseOutputOnArming As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux2P142E6E As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux2TelephoneRemoteToggle As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux2MonitorArmed As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux2Area2Armed As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux2Area1Armed As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux4KeypadToggle As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux4PulseOutput As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux4ReverseOutputOnArming As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux4P144E6E As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux4TelephoneRemoteToggle As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux4MonitorArmed As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux4Area2Armed As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux4Area1Armed As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux3KeypadToggle As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux3PulseOutput As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux3ReverseOutputOnArming As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux3P143E6E As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux3TelephoneRemoteToggle As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux3MonitorArmed As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux3Area2Armed As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux3Area1Armed As System.Windows.Forms.CheckBox
    Friend WithEvents lblAux1PulseTime As System.Windows.Forms.Label
    Friend WithEvents txtAux1PulseTime As System.Windows.Forms.TextBox
    Friend WithEvents lblAux2PulseTime As System.Windows.Forms.Label
    Friend WithEvents txtAux2PulseTime As System.Windows.Forms.TextBox
    Friend WithEvents lblAux4PulseTime As System.Windows.Forms.Label
    Friend WithEvents txtAux4PulseTime As System.Windows.Forms.TextBox
    Friend WithEvents lblAux3PulseTime As System.Windows.Forms.Label
    Friend WithEvents txtAux3PulseTime As System.Windows.Forms.TextBox
    Friend WithEvents grpAux4Output As System.Windows.Forms.GroupBox
    Friend WithEvents radAux4P124E7E As System.Windows.Forms.RadioButton
    Friend WithEvents radAux4DiallerReportFail As System.Windows.Forms.RadioButton
    Friend WithEvents radAux4P124E4E As System.Windows.Forms.RadioButton
    Friend WithEvents radAux4AutoTimer As System.Windows.Forms.RadioButton
    Friend WithEvents radAux4ExtensionSonalert As System.Windows.Forms.RadioButton
    Friend WithEvents radAux4P124E6E As System.Windows.Forms.RadioButton
    Friend WithEvents radAux4Reader As System.Windows.Forms.RadioButton
    Friend WithEvents radAux4P124E1E As System.Windows.Forms.RadioButton
    Friend WithEvents grpAux3Output As System.Windows.Forms.GroupBox
    Friend WithEvents radAux3P123E2E As System.Windows.Forms.RadioButton
    Friend WithEvents radAux3P123E7E As System.Windows.Forms.RadioButton
    Friend WithEvents radAux3P123E5E As System.Windows.Forms.RadioButton
    Friend WithEvents radAux3P123E4E As System.Windows.Forms.RadioButton
    Friend WithEvents radAux3AutoTimer As System.Windows.Forms.RadioButton
    Friend WithEvents radAux3P123E6E As System.Windows.Forms.RadioButton
    Friend WithEvents radAux3Reader As System.Windows.Forms.RadioButton
    Friend WithEvents radAux3P123E1E As System.Windows.Forms.RadioButton
    Friend WithEvents grpAux2Output As System.Windows.Forms.GroupBox
    Friend WithEvents radAux2TelephoneLineFail As System.Windows.Forms.RadioButton
    Friend WithEvents radAux2Supervision As System.Windows.Forms.RadioButton
    Friend WithEvents radAux2RadioAuxButtonToggle As System.Windows.Forms.RadioButton
    Friend WithEvents radAux2RemoteControl As System.Windows.Forms.RadioButton
    Friend WithEvents radAux2DoorOpen As System.Windows.Forms.RadioButton
    Friend WithEvents radAux2Reader As System.Windows.Forms.RadioButton
    Friend WithEvents radAux2RadioAuxButtonPulse As System.Windows.Forms.RadioButton
    Friend WithEvents radAux2Zone As System.Windows.Forms.RadioButton
    Friend WithEvents grpAux1Output As System.Windows.Forms.GroupBox
    Friend WithEvents radAux1P121E5E As System.Windows.Forms.RadioButton
    Friend WithEvents radAux1Supervision As System.Windows.Forms.RadioButton
    Friend WithEvents radAux1RadioPanicButtonToggle As System.Windows.Forms.RadioButton
    Friend WithEvents radAux1P121E6E As System.Windows.Forms.RadioButton
    Friend WithEvents radAux1DoorOpen As System.Windows.Forms.RadioButton
    Friend WithEvents radAux1Reader As System.Windows.Forms.RadioButton
    Friend WithEvents radAux1RadioPanicButtonPulse As System.Windows.Forms.RadioButton
    Friend WithEvents radAux1Zone As System.Windows.Forms.RadioButton
    Friend WithEvents grpAux5Output As System.Windows.Forms.GroupBox
    Friend WithEvents lblAux5PulseTime As System.Windows.Forms.Label
    Friend WithEvents txtAux5PulseTime As System.Windows.Forms.TextBox
    Friend WithEvents chkAux5KeypadToggle As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux5PulseOutput As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux5Reader As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux5TelephoneRemoteToggle As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents grpAux6Output As System.Windows.Forms.GroupBox
    Friend WithEvents lblAux6PulseTime As System.Windows.Forms.Label
    Friend WithEvents txtAux6PulseTime As System.Windows.Forms.TextBox
    Friend WithEvents chkAux6KeypadToggle As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux6PulseOutput As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux6Reader As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux6TelephoneRemoteToggle As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents grpAux7Output As System.Windows.Forms.GroupBox
    Friend WithEvents lblAux7PulseTime As System.Windows.Forms.Label
    Friend WithEvents txtAux7PulseTime As System.Windows.Forms.TextBox
    Friend WithEvents chkAux7KeypadToggle As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux7PulseOutput As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux7Reader As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox20 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux7TelephoneRemoteToggle As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox22 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox23 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox24 As System.Windows.Forms.CheckBox
    Friend WithEvents grpAux8Output As System.Windows.Forms.GroupBox
    Friend WithEvents lblAux8PulseTime As System.Windows.Forms.Label
    Friend WithEvents txtAux8PulseTime As System.Windows.Forms.TextBox
    Friend WithEvents chkAux8KeypadToggle As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux8PulseOutput As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux8Reader As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox28 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux8TelephoneRemoteToggle As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox30 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox31 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox32 As System.Windows.Forms.CheckBox

End Class
