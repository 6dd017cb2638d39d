<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pageD8_D16AuxilaryOutput2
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
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pageD8_D16AuxilaryOutput2))
        Me.grpP141EAux1Output = New System.Windows.Forms.GroupBox()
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
        Me.grpP142EAux2Output = New System.Windows.Forms.GroupBox()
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
        Me.grpP144EAux4Output = New System.Windows.Forms.GroupBox()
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
        Me.grpP143EAux3Output = New System.Windows.Forms.GroupBox()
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
        Me.grpP141EAux1Output.SuspendLayout()
        Me.grpP142EAux2Output.SuspendLayout()
        Me.grpP144EAux4Output.SuspendLayout()
        Me.grpP143EAux3Output.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpP141EAux1Output
        '
        Me.grpP141EAux1Output.Controls.Add(Me.lblAux1PulseTime)
        Me.grpP141EAux1Output.Controls.Add(Me.txtAux1PulseTime)
        Me.grpP141EAux1Output.Controls.Add(Me.chkAux1KeypadToggle)
        Me.grpP141EAux1Output.Controls.Add(Me.chkAux1PulseOutput)
        Me.grpP141EAux1Output.Controls.Add(Me.chkAux1ReverseOutputOnArming)
        Me.grpP141EAux1Output.Controls.Add(Me.chkAux1P141E6E)
        Me.grpP141EAux1Output.Controls.Add(Me.chkAux1TelephoneRemoteToggle)
        Me.grpP141EAux1Output.Controls.Add(Me.chkAux1MonitorArmed)
        Me.grpP141EAux1Output.Controls.Add(Me.chkAux1Area2Armed)
        Me.grpP141EAux1Output.Controls.Add(Me.chkAux1Area1Armed)
        resources.ApplyResources(Me.grpP141EAux1Output, "grpP141EAux1Output")
        Me.grpP141EAux1Output.Name = "grpP141EAux1Output"
        Me.grpP141EAux1Output.TabStop = False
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
        'grpP142EAux2Output
        '
        Me.grpP142EAux2Output.Controls.Add(Me.lblAux2PulseTime)
        Me.grpP142EAux2Output.Controls.Add(Me.txtAux2PulseTime)
        Me.grpP142EAux2Output.Controls.Add(Me.chkAux2KeypadToggle)
        Me.grpP142EAux2Output.Controls.Add(Me.chkAux2PulseOutput)
        Me.grpP142EAux2Output.Controls.Add(Me.chkAux2ReverseOutputOnArming)
        Me.grpP142EAux2Output.Controls.Add(Me.chkAux2P142E6E)
        Me.grpP142EAux2Output.Controls.Add(Me.chkAux2TelephoneRemoteToggle)
        Me.grpP142EAux2Output.Controls.Add(Me.chkAux2MonitorArmed)
        Me.grpP142EAux2Output.Controls.Add(Me.chkAux2Area2Armed)
        Me.grpP142EAux2Output.Controls.Add(Me.chkAux2Area1Armed)
        resources.ApplyResources(Me.grpP142EAux2Output, "grpP142EAux2Output")
        Me.grpP142EAux2Output.Name = "grpP142EAux2Output"
        Me.grpP142EAux2Output.TabStop = False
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
        'grpP144EAux4Output
        '
        Me.grpP144EAux4Output.Controls.Add(Me.lblAux4PulseTime)
        Me.grpP144EAux4Output.Controls.Add(Me.txtAux4PulseTime)
        Me.grpP144EAux4Output.Controls.Add(Me.chkAux4KeypadToggle)
        Me.grpP144EAux4Output.Controls.Add(Me.chkAux4PulseOutput)
        Me.grpP144EAux4Output.Controls.Add(Me.chkAux4ReverseOutputOnArming)
        Me.grpP144EAux4Output.Controls.Add(Me.chkAux4P144E6E)
        Me.grpP144EAux4Output.Controls.Add(Me.chkAux4TelephoneRemoteToggle)
        Me.grpP144EAux4Output.Controls.Add(Me.chkAux4MonitorArmed)
        Me.grpP144EAux4Output.Controls.Add(Me.chkAux4Area2Armed)
        Me.grpP144EAux4Output.Controls.Add(Me.chkAux4Area1Armed)
        resources.ApplyResources(Me.grpP144EAux4Output, "grpP144EAux4Output")
        Me.grpP144EAux4Output.Name = "grpP144EAux4Output"
        Me.grpP144EAux4Output.TabStop = False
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
        'grpP143EAux3Output
        '
        Me.grpP143EAux3Output.Controls.Add(Me.lblAux3PulseTime)
        Me.grpP143EAux3Output.Controls.Add(Me.txtAux3PulseTime)
        Me.grpP143EAux3Output.Controls.Add(Me.chkAux3KeypadToggle)
        Me.grpP143EAux3Output.Controls.Add(Me.chkAux3PulseOutput)
        Me.grpP143EAux3Output.Controls.Add(Me.chkAux3ReverseOutputOnArming)
        Me.grpP143EAux3Output.Controls.Add(Me.chkAux3P143E6E)
        Me.grpP143EAux3Output.Controls.Add(Me.chkAux3TelephoneRemoteToggle)
        Me.grpP143EAux3Output.Controls.Add(Me.chkAux3MonitorArmed)
        Me.grpP143EAux3Output.Controls.Add(Me.chkAux3Area2Armed)
        Me.grpP143EAux3Output.Controls.Add(Me.chkAux3Area1Armed)
        resources.ApplyResources(Me.grpP143EAux3Output, "grpP143EAux3Output")
        Me.grpP143EAux3Output.Name = "grpP143EAux3Output"
        Me.grpP143EAux3Output.TabStop = False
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
        'pageD8_D16AuxilaryOutput2
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grpP144EAux4Output)
        Me.Controls.Add(Me.grpP142EAux2Output)
        Me.Controls.Add(Me.grpP143EAux3Output)
        Me.Controls.Add(Me.grpP141EAux1Output)
        Me.Name = "pageD8_D16AuxilaryOutput2"
        Me.grpP141EAux1Output.ResumeLayout(False)
        Me.grpP141EAux1Output.PerformLayout()
        Me.grpP142EAux2Output.ResumeLayout(False)
        Me.grpP142EAux2Output.PerformLayout()
        Me.grpP144EAux4Output.ResumeLayout(False)
        Me.grpP144EAux4Output.PerformLayout()
        Me.grpP143EAux3Output.ResumeLayout(False)
        Me.grpP143EAux3Output.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpP141EAux1Output As System.Windows.Forms.GroupBox
    Friend WithEvents chkAux1Area1Armed As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux1KeypadToggle As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux1PulseOutput As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux1ReverseOutputOnArming As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux1P141E6E As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux1TelephoneRemoteToggle As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux1MonitorArmed As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux1Area2Armed As System.Windows.Forms.CheckBox
    Friend WithEvents grpP142EAux2Output As System.Windows.Forms.GroupBox
    Friend WithEvents chkAux2KeypadToggle As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux2PulseOutput As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux2ReverseOutputOnArming As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux2P142E6E As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux2TelephoneRemoteToggle As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux2MonitorArmed As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux2Area2Armed As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux2Area1Armed As System.Windows.Forms.CheckBox
    Friend WithEvents grpP144EAux4Output As System.Windows.Forms.GroupBox
    Friend WithEvents chkAux4KeypadToggle As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux4PulseOutput As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux4ReverseOutputOnArming As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux4P144E6E As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux4TelephoneRemoteToggle As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux4MonitorArmed As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux4Area2Armed As System.Windows.Forms.CheckBox
    Friend WithEvents chkAux4Area1Armed As System.Windows.Forms.CheckBox
    Friend WithEvents grpP143EAux3Output As System.Windows.Forms.GroupBox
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

End Class
