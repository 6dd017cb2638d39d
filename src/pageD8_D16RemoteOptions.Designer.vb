<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pageD8_D16RemoteOptions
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pageD8_D16RemoteOptions))
        Me.grpASCIIBusOptions = New System.Windows.Forms.GroupBox()
        Me.chkAsciiBusIncludeSealUnseal = New System.Windows.Forms.CheckBox()
        Me.chkAsciiBusIncludeAccessEvents = New System.Windows.Forms.CheckBox()
        Me.chkAsciiBusIncludeWarnings = New System.Windows.Forms.CheckBox()
        Me.chkAsciiBusIncludeAlarms = New System.Windows.Forms.CheckBox()
        Me.chkAsciiBusIncludeTimeStamp = New System.Windows.Forms.CheckBox()
        Me.chkAsciiBusIncludeAddress = New System.Windows.Forms.CheckBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.grpASCIIBusOptions.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpASCIIBusOptions
        '
        Me.grpASCIIBusOptions.Controls.Add(Me.chkAsciiBusIncludeSealUnseal)
        Me.grpASCIIBusOptions.Controls.Add(Me.chkAsciiBusIncludeAccessEvents)
        Me.grpASCIIBusOptions.Controls.Add(Me.chkAsciiBusIncludeWarnings)
        Me.grpASCIIBusOptions.Controls.Add(Me.chkAsciiBusIncludeAlarms)
        Me.grpASCIIBusOptions.Controls.Add(Me.chkAsciiBusIncludeTimeStamp)
        Me.grpASCIIBusOptions.Controls.Add(Me.chkAsciiBusIncludeAddress)
        resources.ApplyResources(Me.grpASCIIBusOptions, "grpASCIIBusOptions")
        Me.grpASCIIBusOptions.Name = "grpASCIIBusOptions"
        Me.grpASCIIBusOptions.TabStop = False
        '
        'chkAsciiBusIncludeSealUnseal
        '
        Me.chkAsciiBusIncludeSealUnseal.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAsciiBusIncludeSealUnseal, "chkAsciiBusIncludeSealUnseal")
        Me.chkAsciiBusIncludeSealUnseal.Name = "chkAsciiBusIncludeSealUnseal"
        Me.chkAsciiBusIncludeSealUnseal.UseVisualStyleBackColor = False
        '
        'chkAsciiBusIncludeAccessEvents
        '
        Me.chkAsciiBusIncludeAccessEvents.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAsciiBusIncludeAccessEvents, "chkAsciiBusIncludeAccessEvents")
        Me.chkAsciiBusIncludeAccessEvents.Name = "chkAsciiBusIncludeAccessEvents"
        Me.chkAsciiBusIncludeAccessEvents.UseVisualStyleBackColor = False
        '
        'chkAsciiBusIncludeWarnings
        '
        Me.chkAsciiBusIncludeWarnings.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAsciiBusIncludeWarnings, "chkAsciiBusIncludeWarnings")
        Me.chkAsciiBusIncludeWarnings.Name = "chkAsciiBusIncludeWarnings"
        Me.chkAsciiBusIncludeWarnings.UseVisualStyleBackColor = False
        '
        'chkAsciiBusIncludeAlarms
        '
        Me.chkAsciiBusIncludeAlarms.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAsciiBusIncludeAlarms, "chkAsciiBusIncludeAlarms")
        Me.chkAsciiBusIncludeAlarms.Name = "chkAsciiBusIncludeAlarms"
        Me.chkAsciiBusIncludeAlarms.UseVisualStyleBackColor = False
        '
        'chkAsciiBusIncludeTimeStamp
        '
        Me.chkAsciiBusIncludeTimeStamp.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAsciiBusIncludeTimeStamp, "chkAsciiBusIncludeTimeStamp")
        Me.chkAsciiBusIncludeTimeStamp.Name = "chkAsciiBusIncludeTimeStamp"
        Me.chkAsciiBusIncludeTimeStamp.UseVisualStyleBackColor = False
        '
        'chkAsciiBusIncludeAddress
        '
        Me.chkAsciiBusIncludeAddress.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAsciiBusIncludeAddress, "chkAsciiBusIncludeAddress")
        Me.chkAsciiBusIncludeAddress.Name = "chkAsciiBusIncludeAddress"
        Me.chkAsciiBusIncludeAddress.UseVisualStyleBackColor = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.SerialPort50
        resources.ApplyResources(Me.PictureBox3, "PictureBox3")
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.TabStop = False
        '
        'pageD8_D16RemoteOptions
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.grpASCIIBusOptions)
        Me.Name = "pageD8_D16RemoteOptions"
        Me.grpASCIIBusOptions.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents grpASCIIBusOptions As GroupBox
    Friend WithEvents chkAsciiBusIncludeAccessEvents As CheckBox
    Friend WithEvents chkAsciiBusIncludeWarnings As CheckBox
    Friend WithEvents chkAsciiBusIncludeAlarms As CheckBox
    Friend WithEvents chkAsciiBusIncludeTimeStamp As CheckBox
    Friend WithEvents chkAsciiBusIncludeAddress As CheckBox
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents chkAsciiBusIncludeSealUnseal As CheckBox
End Class
