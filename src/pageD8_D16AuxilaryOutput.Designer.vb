<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pageD8_D16AuxilaryOutput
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pageD8_D16AuxilaryOutput))
        Me.grpP121EAux1Output = New System.Windows.Forms.GroupBox()
        Me.radP121E5E = New System.Windows.Forms.RadioButton()
        Me.radAux1Supervision = New System.Windows.Forms.RadioButton()
        Me.radAux1RadioPanicButtonToggle = New System.Windows.Forms.RadioButton()
        Me.radAux1RemoteControl = New System.Windows.Forms.RadioButton()
        Me.radAux1DoorOpen = New System.Windows.Forms.RadioButton()
        Me.radAux1Reader = New System.Windows.Forms.RadioButton()
        Me.radAux1RadioPanicButtonPulse = New System.Windows.Forms.RadioButton()
        Me.radAux1Zone = New System.Windows.Forms.RadioButton()
        Me.grpP122EAux2Output = New System.Windows.Forms.GroupBox()
        Me.radAux2TelephoneLineFail = New System.Windows.Forms.RadioButton()
        Me.radAux2Supervision = New System.Windows.Forms.RadioButton()
        Me.radAux2RadioAuxButtonToggle = New System.Windows.Forms.RadioButton()
        Me.radAux2RemoteControl = New System.Windows.Forms.RadioButton()
        Me.radAux2DoorOpen = New System.Windows.Forms.RadioButton()
        Me.radAux2Reader = New System.Windows.Forms.RadioButton()
        Me.radAux2RadioAuxButtonPulse = New System.Windows.Forms.RadioButton()
        Me.radAux2Zone = New System.Windows.Forms.RadioButton()
        Me.grpP124EAux4Output = New System.Windows.Forms.GroupBox()
        Me.radAux4RemoteControlPulse = New System.Windows.Forms.RadioButton()
        Me.radAux4DiallerReportFail = New System.Windows.Forms.RadioButton()
        Me.radAux4P124E4E = New System.Windows.Forms.RadioButton()
        Me.radAux4AutoTimer = New System.Windows.Forms.RadioButton()
        Me.radAux4ExtensionSonalert = New System.Windows.Forms.RadioButton()
        Me.radAux4RemoteControl = New System.Windows.Forms.RadioButton()
        Me.radAux4Reader = New System.Windows.Forms.RadioButton()
        Me.radAux4ArmArea2 = New System.Windows.Forms.RadioButton()
        Me.grpP123EAux3Output = New System.Windows.Forms.GroupBox()
        Me.radAux3P123E2E = New System.Windows.Forms.RadioButton()
        Me.radAux3RemoteControlPulse = New System.Windows.Forms.RadioButton()
        Me.radAux3P123E5E = New System.Windows.Forms.RadioButton()
        Me.radAux3P123E4E = New System.Windows.Forms.RadioButton()
        Me.radAux3AutoTimer = New System.Windows.Forms.RadioButton()
        Me.radAux3RemoteControl = New System.Windows.Forms.RadioButton()
        Me.radAux3Reader = New System.Windows.Forms.RadioButton()
        Me.radAux3ArmArea1 = New System.Windows.Forms.RadioButton()
        Me.grpP121EAux1Output.SuspendLayout()
        Me.grpP122EAux2Output.SuspendLayout()
        Me.grpP124EAux4Output.SuspendLayout()
        Me.grpP123EAux3Output.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpP121EAux1Output
        '
        Me.grpP121EAux1Output.Controls.Add(Me.radP121E5E)
        Me.grpP121EAux1Output.Controls.Add(Me.radAux1Supervision)
        Me.grpP121EAux1Output.Controls.Add(Me.radAux1RadioPanicButtonToggle)
        Me.grpP121EAux1Output.Controls.Add(Me.radAux1RemoteControl)
        Me.grpP121EAux1Output.Controls.Add(Me.radAux1DoorOpen)
        Me.grpP121EAux1Output.Controls.Add(Me.radAux1Reader)
        Me.grpP121EAux1Output.Controls.Add(Me.radAux1RadioPanicButtonPulse)
        Me.grpP121EAux1Output.Controls.Add(Me.radAux1Zone)
        resources.ApplyResources(Me.grpP121EAux1Output, "grpP121EAux1Output")
        Me.grpP121EAux1Output.Name = "grpP121EAux1Output"
        Me.grpP121EAux1Output.TabStop = False
        '
        'radP121E5E
        '
        Me.radP121E5E.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radP121E5E, "radP121E5E")
        Me.radP121E5E.Name = "radP121E5E"
        Me.radP121E5E.UseVisualStyleBackColor = False
        '
        'radAux1Supervision
        '
        Me.radAux1Supervision.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux1Supervision, "radAux1Supervision")
        Me.radAux1Supervision.Name = "radAux1Supervision"
        Me.radAux1Supervision.UseVisualStyleBackColor = False
        '
        'radAux1RadioPanicButtonToggle
        '
        Me.radAux1RadioPanicButtonToggle.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux1RadioPanicButtonToggle, "radAux1RadioPanicButtonToggle")
        Me.radAux1RadioPanicButtonToggle.Name = "radAux1RadioPanicButtonToggle"
        Me.radAux1RadioPanicButtonToggle.UseVisualStyleBackColor = False
        '
        'radAux1RemoteControl
        '
        Me.radAux1RemoteControl.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux1RemoteControl, "radAux1RemoteControl")
        Me.radAux1RemoteControl.Name = "radAux1RemoteControl"
        Me.radAux1RemoteControl.UseVisualStyleBackColor = False
        '
        'radAux1DoorOpen
        '
        Me.radAux1DoorOpen.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux1DoorOpen, "radAux1DoorOpen")
        Me.radAux1DoorOpen.Name = "radAux1DoorOpen"
        Me.radAux1DoorOpen.UseVisualStyleBackColor = False
        '
        'radAux1Reader
        '
        Me.radAux1Reader.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux1Reader, "radAux1Reader")
        Me.radAux1Reader.Name = "radAux1Reader"
        Me.radAux1Reader.UseVisualStyleBackColor = False
        '
        'radAux1RadioPanicButtonPulse
        '
        Me.radAux1RadioPanicButtonPulse.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux1RadioPanicButtonPulse, "radAux1RadioPanicButtonPulse")
        Me.radAux1RadioPanicButtonPulse.Name = "radAux1RadioPanicButtonPulse"
        Me.radAux1RadioPanicButtonPulse.UseVisualStyleBackColor = False
        '
        'radAux1Zone
        '
        Me.radAux1Zone.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux1Zone, "radAux1Zone")
        Me.radAux1Zone.Name = "radAux1Zone"
        Me.radAux1Zone.UseVisualStyleBackColor = False
        '
        'grpP122EAux2Output
        '
        Me.grpP122EAux2Output.Controls.Add(Me.radAux2TelephoneLineFail)
        Me.grpP122EAux2Output.Controls.Add(Me.radAux2Supervision)
        Me.grpP122EAux2Output.Controls.Add(Me.radAux2RadioAuxButtonToggle)
        Me.grpP122EAux2Output.Controls.Add(Me.radAux2RemoteControl)
        Me.grpP122EAux2Output.Controls.Add(Me.radAux2DoorOpen)
        Me.grpP122EAux2Output.Controls.Add(Me.radAux2Reader)
        Me.grpP122EAux2Output.Controls.Add(Me.radAux2RadioAuxButtonPulse)
        Me.grpP122EAux2Output.Controls.Add(Me.radAux2Zone)
        resources.ApplyResources(Me.grpP122EAux2Output, "grpP122EAux2Output")
        Me.grpP122EAux2Output.Name = "grpP122EAux2Output"
        Me.grpP122EAux2Output.TabStop = False
        '
        'radAux2TelephoneLineFail
        '
        Me.radAux2TelephoneLineFail.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux2TelephoneLineFail, "radAux2TelephoneLineFail")
        Me.radAux2TelephoneLineFail.Name = "radAux2TelephoneLineFail"
        Me.radAux2TelephoneLineFail.UseVisualStyleBackColor = False
        '
        'radAux2Supervision
        '
        Me.radAux2Supervision.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux2Supervision, "radAux2Supervision")
        Me.radAux2Supervision.Name = "radAux2Supervision"
        Me.radAux2Supervision.UseVisualStyleBackColor = False
        '
        'radAux2RadioAuxButtonToggle
        '
        Me.radAux2RadioAuxButtonToggle.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux2RadioAuxButtonToggle, "radAux2RadioAuxButtonToggle")
        Me.radAux2RadioAuxButtonToggle.Name = "radAux2RadioAuxButtonToggle"
        Me.radAux2RadioAuxButtonToggle.UseVisualStyleBackColor = False
        '
        'radAux2RemoteControl
        '
        Me.radAux2RemoteControl.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux2RemoteControl, "radAux2RemoteControl")
        Me.radAux2RemoteControl.Name = "radAux2RemoteControl"
        Me.radAux2RemoteControl.UseVisualStyleBackColor = False
        '
        'radAux2DoorOpen
        '
        Me.radAux2DoorOpen.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux2DoorOpen, "radAux2DoorOpen")
        Me.radAux2DoorOpen.Name = "radAux2DoorOpen"
        Me.radAux2DoorOpen.UseVisualStyleBackColor = False
        '
        'radAux2Reader
        '
        Me.radAux2Reader.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux2Reader, "radAux2Reader")
        Me.radAux2Reader.Name = "radAux2Reader"
        Me.radAux2Reader.UseVisualStyleBackColor = False
        '
        'radAux2RadioAuxButtonPulse
        '
        Me.radAux2RadioAuxButtonPulse.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux2RadioAuxButtonPulse, "radAux2RadioAuxButtonPulse")
        Me.radAux2RadioAuxButtonPulse.Name = "radAux2RadioAuxButtonPulse"
        Me.radAux2RadioAuxButtonPulse.UseVisualStyleBackColor = False
        '
        'radAux2Zone
        '
        Me.radAux2Zone.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux2Zone, "radAux2Zone")
        Me.radAux2Zone.Name = "radAux2Zone"
        Me.radAux2Zone.UseVisualStyleBackColor = False
        '
        'grpP124EAux4Output
        '
        Me.grpP124EAux4Output.Controls.Add(Me.radAux4RemoteControlPulse)
        Me.grpP124EAux4Output.Controls.Add(Me.radAux4DiallerReportFail)
        Me.grpP124EAux4Output.Controls.Add(Me.radAux4P124E4E)
        Me.grpP124EAux4Output.Controls.Add(Me.radAux4AutoTimer)
        Me.grpP124EAux4Output.Controls.Add(Me.radAux4ExtensionSonalert)
        Me.grpP124EAux4Output.Controls.Add(Me.radAux4RemoteControl)
        Me.grpP124EAux4Output.Controls.Add(Me.radAux4Reader)
        Me.grpP124EAux4Output.Controls.Add(Me.radAux4ArmArea2)
        resources.ApplyResources(Me.grpP124EAux4Output, "grpP124EAux4Output")
        Me.grpP124EAux4Output.Name = "grpP124EAux4Output"
        Me.grpP124EAux4Output.TabStop = False
        '
        'radAux4RemoteControlPulse
        '
        Me.radAux4RemoteControlPulse.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux4RemoteControlPulse, "radAux4RemoteControlPulse")
        Me.radAux4RemoteControlPulse.Name = "radAux4RemoteControlPulse"
        Me.radAux4RemoteControlPulse.UseVisualStyleBackColor = False
        '
        'radAux4DiallerReportFail
        '
        Me.radAux4DiallerReportFail.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux4DiallerReportFail, "radAux4DiallerReportFail")
        Me.radAux4DiallerReportFail.Name = "radAux4DiallerReportFail"
        Me.radAux4DiallerReportFail.UseVisualStyleBackColor = False
        '
        'radAux4P124E4E
        '
        Me.radAux4P124E4E.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux4P124E4E, "radAux4P124E4E")
        Me.radAux4P124E4E.Name = "radAux4P124E4E"
        Me.radAux4P124E4E.UseVisualStyleBackColor = False
        '
        'radAux4AutoTimer
        '
        Me.radAux4AutoTimer.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux4AutoTimer, "radAux4AutoTimer")
        Me.radAux4AutoTimer.Name = "radAux4AutoTimer"
        Me.radAux4AutoTimer.UseVisualStyleBackColor = False
        '
        'radAux4ExtensionSonalert
        '
        Me.radAux4ExtensionSonalert.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux4ExtensionSonalert, "radAux4ExtensionSonalert")
        Me.radAux4ExtensionSonalert.Name = "radAux4ExtensionSonalert"
        Me.radAux4ExtensionSonalert.UseVisualStyleBackColor = False
        '
        'radAux4RemoteControl
        '
        Me.radAux4RemoteControl.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux4RemoteControl, "radAux4RemoteControl")
        Me.radAux4RemoteControl.Name = "radAux4RemoteControl"
        Me.radAux4RemoteControl.UseVisualStyleBackColor = False
        '
        'radAux4Reader
        '
        Me.radAux4Reader.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux4Reader, "radAux4Reader")
        Me.radAux4Reader.Name = "radAux4Reader"
        Me.radAux4Reader.UseVisualStyleBackColor = False
        '
        'radAux4ArmArea2
        '
        Me.radAux4ArmArea2.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux4ArmArea2, "radAux4ArmArea2")
        Me.radAux4ArmArea2.Name = "radAux4ArmArea2"
        Me.radAux4ArmArea2.UseVisualStyleBackColor = False
        '
        'grpP123EAux3Output
        '
        Me.grpP123EAux3Output.Controls.Add(Me.radAux3P123E2E)
        Me.grpP123EAux3Output.Controls.Add(Me.radAux3RemoteControlPulse)
        Me.grpP123EAux3Output.Controls.Add(Me.radAux3P123E5E)
        Me.grpP123EAux3Output.Controls.Add(Me.radAux3P123E4E)
        Me.grpP123EAux3Output.Controls.Add(Me.radAux3AutoTimer)
        Me.grpP123EAux3Output.Controls.Add(Me.radAux3RemoteControl)
        Me.grpP123EAux3Output.Controls.Add(Me.radAux3Reader)
        Me.grpP123EAux3Output.Controls.Add(Me.radAux3ArmArea1)
        resources.ApplyResources(Me.grpP123EAux3Output, "grpP123EAux3Output")
        Me.grpP123EAux3Output.Name = "grpP123EAux3Output"
        Me.grpP123EAux3Output.TabStop = False
        '
        'radAux3P123E2E
        '
        Me.radAux3P123E2E.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux3P123E2E, "radAux3P123E2E")
        Me.radAux3P123E2E.Name = "radAux3P123E2E"
        Me.radAux3P123E2E.UseVisualStyleBackColor = False
        '
        'radAux3RemoteControlPulse
        '
        Me.radAux3RemoteControlPulse.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux3RemoteControlPulse, "radAux3RemoteControlPulse")
        Me.radAux3RemoteControlPulse.Name = "radAux3RemoteControlPulse"
        Me.radAux3RemoteControlPulse.UseVisualStyleBackColor = False
        '
        'radAux3P123E5E
        '
        Me.radAux3P123E5E.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux3P123E5E, "radAux3P123E5E")
        Me.radAux3P123E5E.Name = "radAux3P123E5E"
        Me.radAux3P123E5E.UseVisualStyleBackColor = False
        '
        'radAux3P123E4E
        '
        Me.radAux3P123E4E.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux3P123E4E, "radAux3P123E4E")
        Me.radAux3P123E4E.Name = "radAux3P123E4E"
        Me.radAux3P123E4E.UseVisualStyleBackColor = False
        '
        'radAux3AutoTimer
        '
        Me.radAux3AutoTimer.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux3AutoTimer, "radAux3AutoTimer")
        Me.radAux3AutoTimer.Name = "radAux3AutoTimer"
        Me.radAux3AutoTimer.UseVisualStyleBackColor = False
        '
        'radAux3RemoteControl
        '
        Me.radAux3RemoteControl.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux3RemoteControl, "radAux3RemoteControl")
        Me.radAux3RemoteControl.Name = "radAux3RemoteControl"
        Me.radAux3RemoteControl.UseVisualStyleBackColor = False
        '
        'radAux3Reader
        '
        Me.radAux3Reader.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux3Reader, "radAux3Reader")
        Me.radAux3Reader.Name = "radAux3Reader"
        Me.radAux3Reader.UseVisualStyleBackColor = False
        '
        'radAux3ArmArea1
        '
        Me.radAux3ArmArea1.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.radAux3ArmArea1, "radAux3ArmArea1")
        Me.radAux3ArmArea1.Name = "radAux3ArmArea1"
        Me.radAux3ArmArea1.UseVisualStyleBackColor = False
        '
        'pageD8_D16AuxilaryOutput
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.grpP124EAux4Output)
        Me.Controls.Add(Me.grpP123EAux3Output)
        Me.Controls.Add(Me.grpP122EAux2Output)
        Me.Controls.Add(Me.grpP121EAux1Output)
        Me.Name = "pageD8_D16AuxilaryOutput"
        Me.grpP121EAux1Output.ResumeLayout(False)
        Me.grpP122EAux2Output.ResumeLayout(False)
        Me.grpP124EAux4Output.ResumeLayout(False)
        Me.grpP123EAux3Output.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents radAux1Zone As System.Windows.Forms.RadioButton
    Friend WithEvents radAux1Supervision As System.Windows.Forms.RadioButton
    Friend WithEvents radAux1RemoteControl As System.Windows.Forms.RadioButton
    Friend WithEvents radAux1Reader As System.Windows.Forms.RadioButton
    Friend WithEvents radAux2Reader As System.Windows.Forms.RadioButton
    Friend WithEvents radAux2RemoteControl As System.Windows.Forms.RadioButton
    Friend WithEvents radAux4Reader As System.Windows.Forms.RadioButton
    Friend WithEvents radAux3Reader As System.Windows.Forms.RadioButton
    Friend WithEvents radAux1RadioPanicButtonToggle As System.Windows.Forms.RadioButton
    Friend WithEvents radAux1RadioPanicButtonPulse As System.Windows.Forms.RadioButton
    Friend WithEvents radAux2TelephoneLineFail As System.Windows.Forms.RadioButton
    Friend WithEvents radAux2Supervision As System.Windows.Forms.RadioButton
    Friend WithEvents radAux2RadioAuxButtonToggle As System.Windows.Forms.RadioButton
    Friend WithEvents radAux2RadioAuxButtonPulse As System.Windows.Forms.RadioButton
    Friend WithEvents radAux2Zone As System.Windows.Forms.RadioButton
    Friend WithEvents radAux4RemoteControl As System.Windows.Forms.RadioButton
    Friend WithEvents radAux3RemoteControl As System.Windows.Forms.RadioButton
    Friend WithEvents radAux1DoorOpen As System.Windows.Forms.RadioButton
    Friend WithEvents radAux2DoorOpen As System.Windows.Forms.RadioButton
    Friend WithEvents grpP121EAux1Output As System.Windows.Forms.GroupBox
    Friend WithEvents grpP122EAux2Output As System.Windows.Forms.GroupBox
    Friend WithEvents grpP124EAux4Output As System.Windows.Forms.GroupBox
    Friend WithEvents grpP123EAux3Output As System.Windows.Forms.GroupBox
    Friend WithEvents radP121E5E As System.Windows.Forms.RadioButton
    Friend WithEvents radAux4ExtensionSonalert As System.Windows.Forms.RadioButton
    Friend WithEvents radAux4ArmArea2 As System.Windows.Forms.RadioButton
    Friend WithEvents radAux3ArmArea1 As System.Windows.Forms.RadioButton
    Friend WithEvents radAux4AutoTimer As System.Windows.Forms.RadioButton
    Friend WithEvents radAux4P124E4E As System.Windows.Forms.RadioButton
    Friend WithEvents radAux3P123E5E As System.Windows.Forms.RadioButton
    Friend WithEvents radAux3P123E4E As System.Windows.Forms.RadioButton
    Friend WithEvents radAux3AutoTimer As System.Windows.Forms.RadioButton
    Friend WithEvents radAux3P123E2E As System.Windows.Forms.RadioButton
    Friend WithEvents radAux4DiallerReportFail As System.Windows.Forms.RadioButton
    Friend WithEvents radAux4RemoteControlPulse As System.Windows.Forms.RadioButton
    Friend WithEvents radAux3RemoteControlPulse As System.Windows.Forms.RadioButton
End Class
