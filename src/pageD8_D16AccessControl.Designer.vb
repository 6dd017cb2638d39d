Imports System.ComponentModel

Partial Class pageD8_D16AccessControl
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents chkAccessDoorZone16 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAccessDoorZone15 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAccessDoorZone14 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAccessDoorZone13 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAccessDoorZone12 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAccessDoorZone11 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAccessDoorZone10 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAccessDoorZone9 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAccessDoorZone8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAccessDoorZone7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAccessDoorZone6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAccessDoorZone5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAccessDoorZone4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAccessDoorZone3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAccessDoorZone2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAccessDoorZone1 As System.Windows.Forms.CheckBox
    Friend WithEvents txtAccessDoorLeftOpenTime As System.Windows.Forms.TextBox
    Friend WithEvents grpReader2Output As System.Windows.Forms.GroupBox
    Friend WithEvents chkAccessReader2OutputAux2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAccessReader2OutputAux3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAccessReader2OutputAux4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAccessReader2OutputAux1 As System.Windows.Forms.CheckBox
    Friend WithEvents lblAccessDoorLeftOpenTime As System.Windows.Forms.Label
    Friend WithEvents grpReader1Output As System.Windows.Forms.GroupBox
    Friend WithEvents chkAccessReader1OutputAux2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAccessReader1OutputAux3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAccessReader1OutputAux4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAccessReader1OutputAux1 As System.Windows.Forms.CheckBox
    Friend WithEvents grpAccessOptions As System.Windows.Forms.GroupBox
    Friend WithEvents chkAccessArmDoubleRead As System.Windows.Forms.CheckBox
    Friend WithEvents chkAccessArmSingleReadPushbutton As System.Windows.Forms.CheckBox
    Friend WithEvents chkAccessDisarm As System.Windows.Forms.CheckBox
    Friend WithEvents chkAccessUseReaderAddresses As System.Windows.Forms.CheckBox
    Friend WithEvents chkAccessDoorFlashKeypad As System.Windows.Forms.CheckBox
    Friend WithEvents chkAccessDoorOutputExpanderZone As System.Windows.Forms.CheckBox
    Friend WithEvents chkAccessLatchOrZoneFollow As System.Windows.Forms.CheckBox
    Friend WithEvents picProximityReader As System.Windows.Forms.PictureBox
    Friend WithEvents grpReader3Output As System.Windows.Forms.GroupBox
    Friend WithEvents chkAccessReader3OutputAux1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAccessReader3OutputAux2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAccessReader3OutputAux3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAccessReader3OutputAux4 As System.Windows.Forms.CheckBox
    Friend WithEvents txtAccessReader1OutputTimer As System.Windows.Forms.TextBox
    Friend WithEvents lblAccessReader1OutputTimer As System.Windows.Forms.Label
    Friend WithEvents txtAccessReader2OutputTimer As System.Windows.Forms.TextBox
    Friend WithEvents lblAccessReader2OutputTimer As System.Windows.Forms.Label
    Friend WithEvents lblAccessReader3OutputTimer As System.Windows.Forms.Label
    Friend WithEvents txtAccessReader3OutputTimer As System.Windows.Forms.TextBox
    Friend WithEvents grpDoorAjarZones As System.Windows.Forms.GroupBox
    Friend WithEvents grpDoorAjar As System.Windows.Forms.GroupBox
    Friend WithEvents chkAccessReader1RequestToExit As System.Windows.Forms.CheckBox
    Friend WithEvents chkAccessReader2RequestToExit As System.Windows.Forms.CheckBox
    Friend WithEvents chkAccessReader3RequestToExit As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents chkAccessReader2OutputAux6 As CheckBox
    Friend WithEvents chkAccessReader2OutputAux7 As CheckBox
    Friend WithEvents chkAccessReader2OutputAux8 As CheckBox
    Friend WithEvents chkAccessReader2OutputAux5 As CheckBox
    Friend WithEvents chkAccessReader1OutputAux6 As CheckBox
    Friend WithEvents chkAccessReader1OutputAux7 As CheckBox
    Friend WithEvents chkAccessReader1OutputAux8 As CheckBox
    Friend WithEvents chkAccessReader1OutputAux5 As CheckBox
    Friend WithEvents chkAccessReader3OutputAux6 As CheckBox
    Friend WithEvents chkAccessReader3OutputAux7 As CheckBox
    Friend WithEvents chkAccessReader3OutputAux8 As CheckBox
    Friend WithEvents chkAccessReader3OutputAux5 As CheckBox
    Friend WithEvents chkAccessDoorDOTLTimerToHours As CheckBox
    Friend WithEvents chkAccessDoorDOTLTimerToMinutes As CheckBox
    Friend WithEvents chkAccessReaderEnableStrobe As CheckBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pageD8_D16AccessControl))
        Me.txtAccessReader1OutputTimer = New System.Windows.Forms.TextBox()
        Me.grpDoorAjarZones = New System.Windows.Forms.GroupBox()
        Me.chkAccessDoorZone16 = New System.Windows.Forms.CheckBox()
        Me.chkAccessDoorZone15 = New System.Windows.Forms.CheckBox()
        Me.chkAccessDoorZone14 = New System.Windows.Forms.CheckBox()
        Me.chkAccessDoorZone13 = New System.Windows.Forms.CheckBox()
        Me.chkAccessDoorZone12 = New System.Windows.Forms.CheckBox()
        Me.chkAccessDoorZone11 = New System.Windows.Forms.CheckBox()
        Me.chkAccessDoorZone10 = New System.Windows.Forms.CheckBox()
        Me.chkAccessDoorZone9 = New System.Windows.Forms.CheckBox()
        Me.chkAccessDoorZone8 = New System.Windows.Forms.CheckBox()
        Me.chkAccessDoorZone7 = New System.Windows.Forms.CheckBox()
        Me.chkAccessDoorZone6 = New System.Windows.Forms.CheckBox()
        Me.chkAccessDoorZone5 = New System.Windows.Forms.CheckBox()
        Me.chkAccessDoorZone4 = New System.Windows.Forms.CheckBox()
        Me.chkAccessDoorZone3 = New System.Windows.Forms.CheckBox()
        Me.chkAccessDoorZone2 = New System.Windows.Forms.CheckBox()
        Me.chkAccessDoorZone1 = New System.Windows.Forms.CheckBox()
        Me.lblAccessDoorLeftOpenTime = New System.Windows.Forms.Label()
        Me.txtAccessDoorLeftOpenTime = New System.Windows.Forms.TextBox()
        Me.lblAccessReader1OutputTimer = New System.Windows.Forms.Label()
        Me.txtAccessReader2OutputTimer = New System.Windows.Forms.TextBox()
        Me.lblAccessReader2OutputTimer = New System.Windows.Forms.Label()
        Me.grpReader2Output = New System.Windows.Forms.GroupBox()
        Me.chkAccessReader2OutputAux6 = New System.Windows.Forms.CheckBox()
        Me.chkAccessReader2OutputAux7 = New System.Windows.Forms.CheckBox()
        Me.chkAccessReader2OutputAux8 = New System.Windows.Forms.CheckBox()
        Me.chkAccessReader2OutputAux5 = New System.Windows.Forms.CheckBox()
        Me.chkAccessReader2OutputAux2 = New System.Windows.Forms.CheckBox()
        Me.chkAccessReader2OutputAux3 = New System.Windows.Forms.CheckBox()
        Me.chkAccessReader2OutputAux4 = New System.Windows.Forms.CheckBox()
        Me.chkAccessReader2OutputAux1 = New System.Windows.Forms.CheckBox()
        Me.grpReader1Output = New System.Windows.Forms.GroupBox()
        Me.chkAccessReader1OutputAux6 = New System.Windows.Forms.CheckBox()
        Me.chkAccessReader1OutputAux7 = New System.Windows.Forms.CheckBox()
        Me.chkAccessReader1OutputAux8 = New System.Windows.Forms.CheckBox()
        Me.chkAccessReader1OutputAux5 = New System.Windows.Forms.CheckBox()
        Me.chkAccessReader1OutputAux2 = New System.Windows.Forms.CheckBox()
        Me.chkAccessReader1OutputAux3 = New System.Windows.Forms.CheckBox()
        Me.chkAccessReader1OutputAux4 = New System.Windows.Forms.CheckBox()
        Me.chkAccessReader1OutputAux1 = New System.Windows.Forms.CheckBox()
        Me.grpAccessOptions = New System.Windows.Forms.GroupBox()
        Me.chkAccessReaderEnableStrobe = New System.Windows.Forms.CheckBox()
        Me.chkAccessReader1RequestToExit = New System.Windows.Forms.CheckBox()
        Me.chkAccessReader2RequestToExit = New System.Windows.Forms.CheckBox()
        Me.chkAccessReader3RequestToExit = New System.Windows.Forms.CheckBox()
        Me.chkAccessArmDoubleRead = New System.Windows.Forms.CheckBox()
        Me.chkAccessArmSingleReadPushbutton = New System.Windows.Forms.CheckBox()
        Me.chkAccessDisarm = New System.Windows.Forms.CheckBox()
        Me.chkAccessUseReaderAddresses = New System.Windows.Forms.CheckBox()
        Me.grpDoorAjar = New System.Windows.Forms.GroupBox()
        Me.chkAccessDoorDOTLTimerToHours = New System.Windows.Forms.CheckBox()
        Me.chkAccessDoorDOTLTimerToMinutes = New System.Windows.Forms.CheckBox()
        Me.chkAccessDoorFlashKeypad = New System.Windows.Forms.CheckBox()
        Me.chkAccessDoorOutputExpanderZone = New System.Windows.Forms.CheckBox()
        Me.chkAccessLatchOrZoneFollow = New System.Windows.Forms.CheckBox()
        Me.grpReader3Output = New System.Windows.Forms.GroupBox()
        Me.chkAccessReader3OutputAux6 = New System.Windows.Forms.CheckBox()
        Me.chkAccessReader3OutputAux7 = New System.Windows.Forms.CheckBox()
        Me.chkAccessReader3OutputAux8 = New System.Windows.Forms.CheckBox()
        Me.chkAccessReader3OutputAux5 = New System.Windows.Forms.CheckBox()
        Me.chkAccessReader3OutputAux2 = New System.Windows.Forms.CheckBox()
        Me.chkAccessReader3OutputAux3 = New System.Windows.Forms.CheckBox()
        Me.chkAccessReader3OutputAux4 = New System.Windows.Forms.CheckBox()
        Me.chkAccessReader3OutputAux1 = New System.Windows.Forms.CheckBox()
        Me.lblAccessReader3OutputTimer = New System.Windows.Forms.Label()
        Me.txtAccessReader3OutputTimer = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.picProximityReader = New System.Windows.Forms.PictureBox()
        Me.grpDoorAjarZones.SuspendLayout()
        Me.grpReader2Output.SuspendLayout()
        Me.grpReader1Output.SuspendLayout()
        Me.grpAccessOptions.SuspendLayout()
        Me.grpDoorAjar.SuspendLayout()
        Me.grpReader3Output.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picProximityReader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtAccessReader1OutputTimer
        '
        resources.ApplyResources(Me.txtAccessReader1OutputTimer, "txtAccessReader1OutputTimer")
        Me.txtAccessReader1OutputTimer.Name = "txtAccessReader1OutputTimer"
        '
        'grpDoorAjarZones
        '
        Me.grpDoorAjarZones.Controls.Add(Me.chkAccessDoorZone16)
        Me.grpDoorAjarZones.Controls.Add(Me.chkAccessDoorZone15)
        Me.grpDoorAjarZones.Controls.Add(Me.chkAccessDoorZone14)
        Me.grpDoorAjarZones.Controls.Add(Me.chkAccessDoorZone13)
        Me.grpDoorAjarZones.Controls.Add(Me.chkAccessDoorZone12)
        Me.grpDoorAjarZones.Controls.Add(Me.chkAccessDoorZone11)
        Me.grpDoorAjarZones.Controls.Add(Me.chkAccessDoorZone10)
        Me.grpDoorAjarZones.Controls.Add(Me.chkAccessDoorZone9)
        Me.grpDoorAjarZones.Controls.Add(Me.chkAccessDoorZone8)
        Me.grpDoorAjarZones.Controls.Add(Me.chkAccessDoorZone7)
        Me.grpDoorAjarZones.Controls.Add(Me.chkAccessDoorZone6)
        Me.grpDoorAjarZones.Controls.Add(Me.chkAccessDoorZone5)
        Me.grpDoorAjarZones.Controls.Add(Me.chkAccessDoorZone4)
        Me.grpDoorAjarZones.Controls.Add(Me.chkAccessDoorZone3)
        Me.grpDoorAjarZones.Controls.Add(Me.chkAccessDoorZone2)
        Me.grpDoorAjarZones.Controls.Add(Me.chkAccessDoorZone1)
        resources.ApplyResources(Me.grpDoorAjarZones, "grpDoorAjarZones")
        Me.grpDoorAjarZones.Name = "grpDoorAjarZones"
        Me.grpDoorAjarZones.TabStop = False
        '
        'chkAccessDoorZone16
        '
        Me.chkAccessDoorZone16.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessDoorZone16, "chkAccessDoorZone16")
        Me.chkAccessDoorZone16.Name = "chkAccessDoorZone16"
        Me.chkAccessDoorZone16.UseVisualStyleBackColor = False
        '
        'chkAccessDoorZone15
        '
        Me.chkAccessDoorZone15.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessDoorZone15, "chkAccessDoorZone15")
        Me.chkAccessDoorZone15.Name = "chkAccessDoorZone15"
        Me.chkAccessDoorZone15.UseVisualStyleBackColor = False
        '
        'chkAccessDoorZone14
        '
        Me.chkAccessDoorZone14.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessDoorZone14, "chkAccessDoorZone14")
        Me.chkAccessDoorZone14.Name = "chkAccessDoorZone14"
        Me.chkAccessDoorZone14.UseVisualStyleBackColor = False
        '
        'chkAccessDoorZone13
        '
        Me.chkAccessDoorZone13.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessDoorZone13, "chkAccessDoorZone13")
        Me.chkAccessDoorZone13.Name = "chkAccessDoorZone13"
        Me.chkAccessDoorZone13.UseVisualStyleBackColor = False
        '
        'chkAccessDoorZone12
        '
        Me.chkAccessDoorZone12.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessDoorZone12, "chkAccessDoorZone12")
        Me.chkAccessDoorZone12.Name = "chkAccessDoorZone12"
        Me.chkAccessDoorZone12.UseVisualStyleBackColor = False
        '
        'chkAccessDoorZone11
        '
        Me.chkAccessDoorZone11.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessDoorZone11, "chkAccessDoorZone11")
        Me.chkAccessDoorZone11.Name = "chkAccessDoorZone11"
        Me.chkAccessDoorZone11.UseVisualStyleBackColor = False
        '
        'chkAccessDoorZone10
        '
        Me.chkAccessDoorZone10.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessDoorZone10, "chkAccessDoorZone10")
        Me.chkAccessDoorZone10.Name = "chkAccessDoorZone10"
        Me.chkAccessDoorZone10.UseVisualStyleBackColor = False
        '
        'chkAccessDoorZone9
        '
        Me.chkAccessDoorZone9.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessDoorZone9, "chkAccessDoorZone9")
        Me.chkAccessDoorZone9.Name = "chkAccessDoorZone9"
        Me.chkAccessDoorZone9.UseVisualStyleBackColor = False
        '
        'chkAccessDoorZone8
        '
        Me.chkAccessDoorZone8.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessDoorZone8, "chkAccessDoorZone8")
        Me.chkAccessDoorZone8.Name = "chkAccessDoorZone8"
        Me.chkAccessDoorZone8.UseVisualStyleBackColor = False
        '
        'chkAccessDoorZone7
        '
        Me.chkAccessDoorZone7.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessDoorZone7, "chkAccessDoorZone7")
        Me.chkAccessDoorZone7.Name = "chkAccessDoorZone7"
        Me.chkAccessDoorZone7.UseVisualStyleBackColor = False
        '
        'chkAccessDoorZone6
        '
        Me.chkAccessDoorZone6.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessDoorZone6, "chkAccessDoorZone6")
        Me.chkAccessDoorZone6.Name = "chkAccessDoorZone6"
        Me.chkAccessDoorZone6.UseVisualStyleBackColor = False
        '
        'chkAccessDoorZone5
        '
        Me.chkAccessDoorZone5.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessDoorZone5, "chkAccessDoorZone5")
        Me.chkAccessDoorZone5.Name = "chkAccessDoorZone5"
        Me.chkAccessDoorZone5.UseVisualStyleBackColor = False
        '
        'chkAccessDoorZone4
        '
        Me.chkAccessDoorZone4.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessDoorZone4, "chkAccessDoorZone4")
        Me.chkAccessDoorZone4.Name = "chkAccessDoorZone4"
        Me.chkAccessDoorZone4.UseVisualStyleBackColor = False
        '
        'chkAccessDoorZone3
        '
        Me.chkAccessDoorZone3.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessDoorZone3, "chkAccessDoorZone3")
        Me.chkAccessDoorZone3.Name = "chkAccessDoorZone3"
        Me.chkAccessDoorZone3.UseVisualStyleBackColor = False
        '
        'chkAccessDoorZone2
        '
        Me.chkAccessDoorZone2.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessDoorZone2, "chkAccessDoorZone2")
        Me.chkAccessDoorZone2.Name = "chkAccessDoorZone2"
        Me.chkAccessDoorZone2.UseVisualStyleBackColor = False
        '
        'chkAccessDoorZone1
        '
        Me.chkAccessDoorZone1.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessDoorZone1, "chkAccessDoorZone1")
        Me.chkAccessDoorZone1.Name = "chkAccessDoorZone1"
        Me.chkAccessDoorZone1.UseVisualStyleBackColor = False
        '
        'lblAccessDoorLeftOpenTime
        '
        Me.lblAccessDoorLeftOpenTime.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblAccessDoorLeftOpenTime, "lblAccessDoorLeftOpenTime")
        Me.lblAccessDoorLeftOpenTime.Name = "lblAccessDoorLeftOpenTime"
        '
        'txtAccessDoorLeftOpenTime
        '
        resources.ApplyResources(Me.txtAccessDoorLeftOpenTime, "txtAccessDoorLeftOpenTime")
        Me.txtAccessDoorLeftOpenTime.Name = "txtAccessDoorLeftOpenTime"
        '
        'lblAccessReader1OutputTimer
        '
        Me.lblAccessReader1OutputTimer.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblAccessReader1OutputTimer, "lblAccessReader1OutputTimer")
        Me.lblAccessReader1OutputTimer.Name = "lblAccessReader1OutputTimer"
        '
        'txtAccessReader2OutputTimer
        '
        resources.ApplyResources(Me.txtAccessReader2OutputTimer, "txtAccessReader2OutputTimer")
        Me.txtAccessReader2OutputTimer.Name = "txtAccessReader2OutputTimer"
        '
        'lblAccessReader2OutputTimer
        '
        Me.lblAccessReader2OutputTimer.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblAccessReader2OutputTimer, "lblAccessReader2OutputTimer")
        Me.lblAccessReader2OutputTimer.Name = "lblAccessReader2OutputTimer"
        '
        'grpReader2Output
        '
        Me.grpReader2Output.Controls.Add(Me.chkAccessReader2OutputAux6)
        Me.grpReader2Output.Controls.Add(Me.chkAccessReader2OutputAux7)
        Me.grpReader2Output.Controls.Add(Me.chkAccessReader2OutputAux8)
        Me.grpReader2Output.Controls.Add(Me.chkAccessReader2OutputAux5)
        Me.grpReader2Output.Controls.Add(Me.chkAccessReader2OutputAux2)
        Me.grpReader2Output.Controls.Add(Me.chkAccessReader2OutputAux3)
        Me.grpReader2Output.Controls.Add(Me.chkAccessReader2OutputAux4)
        Me.grpReader2Output.Controls.Add(Me.chkAccessReader2OutputAux1)
        resources.ApplyResources(Me.grpReader2Output, "grpReader2Output")
        Me.grpReader2Output.Name = "grpReader2Output"
        Me.grpReader2Output.TabStop = False
        '
        'chkAccessReader2OutputAux6
        '
        Me.chkAccessReader2OutputAux6.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessReader2OutputAux6, "chkAccessReader2OutputAux6")
        Me.chkAccessReader2OutputAux6.Name = "chkAccessReader2OutputAux6"
        Me.chkAccessReader2OutputAux6.UseVisualStyleBackColor = False
        '
        'chkAccessReader2OutputAux7
        '
        Me.chkAccessReader2OutputAux7.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessReader2OutputAux7, "chkAccessReader2OutputAux7")
        Me.chkAccessReader2OutputAux7.Name = "chkAccessReader2OutputAux7"
        Me.chkAccessReader2OutputAux7.UseVisualStyleBackColor = False
        '
        'chkAccessReader2OutputAux8
        '
        Me.chkAccessReader2OutputAux8.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessReader2OutputAux8, "chkAccessReader2OutputAux8")
        Me.chkAccessReader2OutputAux8.Name = "chkAccessReader2OutputAux8"
        Me.chkAccessReader2OutputAux8.UseVisualStyleBackColor = False
        '
        'chkAccessReader2OutputAux5
        '
        Me.chkAccessReader2OutputAux5.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessReader2OutputAux5, "chkAccessReader2OutputAux5")
        Me.chkAccessReader2OutputAux5.Name = "chkAccessReader2OutputAux5"
        Me.chkAccessReader2OutputAux5.UseVisualStyleBackColor = False
        '
        'chkAccessReader2OutputAux2
        '
        Me.chkAccessReader2OutputAux2.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessReader2OutputAux2, "chkAccessReader2OutputAux2")
        Me.chkAccessReader2OutputAux2.Name = "chkAccessReader2OutputAux2"
        Me.chkAccessReader2OutputAux2.UseVisualStyleBackColor = False
        '
        'chkAccessReader2OutputAux3
        '
        Me.chkAccessReader2OutputAux3.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessReader2OutputAux3, "chkAccessReader2OutputAux3")
        Me.chkAccessReader2OutputAux3.Name = "chkAccessReader2OutputAux3"
        Me.chkAccessReader2OutputAux3.UseVisualStyleBackColor = False
        '
        'chkAccessReader2OutputAux4
        '
        Me.chkAccessReader2OutputAux4.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessReader2OutputAux4, "chkAccessReader2OutputAux4")
        Me.chkAccessReader2OutputAux4.Name = "chkAccessReader2OutputAux4"
        Me.chkAccessReader2OutputAux4.UseVisualStyleBackColor = False
        '
        'chkAccessReader2OutputAux1
        '
        Me.chkAccessReader2OutputAux1.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessReader2OutputAux1, "chkAccessReader2OutputAux1")
        Me.chkAccessReader2OutputAux1.Name = "chkAccessReader2OutputAux1"
        Me.chkAccessReader2OutputAux1.UseVisualStyleBackColor = False
        '
        'grpReader1Output
        '
        Me.grpReader1Output.Controls.Add(Me.chkAccessReader1OutputAux6)
        Me.grpReader1Output.Controls.Add(Me.chkAccessReader1OutputAux7)
        Me.grpReader1Output.Controls.Add(Me.chkAccessReader1OutputAux8)
        Me.grpReader1Output.Controls.Add(Me.chkAccessReader1OutputAux5)
        Me.grpReader1Output.Controls.Add(Me.chkAccessReader1OutputAux2)
        Me.grpReader1Output.Controls.Add(Me.chkAccessReader1OutputAux3)
        Me.grpReader1Output.Controls.Add(Me.chkAccessReader1OutputAux4)
        Me.grpReader1Output.Controls.Add(Me.chkAccessReader1OutputAux1)
        resources.ApplyResources(Me.grpReader1Output, "grpReader1Output")
        Me.grpReader1Output.Name = "grpReader1Output"
        Me.grpReader1Output.TabStop = False
        '
        'chkAccessReader1OutputAux6
        '
        Me.chkAccessReader1OutputAux6.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessReader1OutputAux6, "chkAccessReader1OutputAux6")
        Me.chkAccessReader1OutputAux6.Name = "chkAccessReader1OutputAux6"
        Me.chkAccessReader1OutputAux6.UseVisualStyleBackColor = False
        '
        'chkAccessReader1OutputAux7
        '
        Me.chkAccessReader1OutputAux7.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessReader1OutputAux7, "chkAccessReader1OutputAux7")
        Me.chkAccessReader1OutputAux7.Name = "chkAccessReader1OutputAux7"
        Me.chkAccessReader1OutputAux7.UseVisualStyleBackColor = False
        '
        'chkAccessReader1OutputAux8
        '
        Me.chkAccessReader1OutputAux8.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessReader1OutputAux8, "chkAccessReader1OutputAux8")
        Me.chkAccessReader1OutputAux8.Name = "chkAccessReader1OutputAux8"
        Me.chkAccessReader1OutputAux8.UseVisualStyleBackColor = False
        '
        'chkAccessReader1OutputAux5
        '
        Me.chkAccessReader1OutputAux5.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessReader1OutputAux5, "chkAccessReader1OutputAux5")
        Me.chkAccessReader1OutputAux5.Name = "chkAccessReader1OutputAux5"
        Me.chkAccessReader1OutputAux5.UseVisualStyleBackColor = False
        '
        'chkAccessReader1OutputAux2
        '
        Me.chkAccessReader1OutputAux2.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessReader1OutputAux2, "chkAccessReader1OutputAux2")
        Me.chkAccessReader1OutputAux2.Name = "chkAccessReader1OutputAux2"
        Me.chkAccessReader1OutputAux2.UseVisualStyleBackColor = False
        '
        'chkAccessReader1OutputAux3
        '
        Me.chkAccessReader1OutputAux3.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessReader1OutputAux3, "chkAccessReader1OutputAux3")
        Me.chkAccessReader1OutputAux3.Name = "chkAccessReader1OutputAux3"
        Me.chkAccessReader1OutputAux3.UseVisualStyleBackColor = False
        '
        'chkAccessReader1OutputAux4
        '
        Me.chkAccessReader1OutputAux4.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessReader1OutputAux4, "chkAccessReader1OutputAux4")
        Me.chkAccessReader1OutputAux4.Name = "chkAccessReader1OutputAux4"
        Me.chkAccessReader1OutputAux4.UseVisualStyleBackColor = False
        '
        'chkAccessReader1OutputAux1
        '
        Me.chkAccessReader1OutputAux1.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessReader1OutputAux1, "chkAccessReader1OutputAux1")
        Me.chkAccessReader1OutputAux1.Name = "chkAccessReader1OutputAux1"
        Me.chkAccessReader1OutputAux1.UseVisualStyleBackColor = False
        '
        'grpAccessOptions
        '
        Me.grpAccessOptions.Controls.Add(Me.chkAccessReaderEnableStrobe)
        Me.grpAccessOptions.Controls.Add(Me.chkAccessReader1RequestToExit)
        Me.grpAccessOptions.Controls.Add(Me.chkAccessReader2RequestToExit)
        Me.grpAccessOptions.Controls.Add(Me.chkAccessReader3RequestToExit)
        Me.grpAccessOptions.Controls.Add(Me.chkAccessArmDoubleRead)
        Me.grpAccessOptions.Controls.Add(Me.chkAccessArmSingleReadPushbutton)
        Me.grpAccessOptions.Controls.Add(Me.chkAccessDisarm)
        Me.grpAccessOptions.Controls.Add(Me.chkAccessUseReaderAddresses)
        resources.ApplyResources(Me.grpAccessOptions, "grpAccessOptions")
        Me.grpAccessOptions.Name = "grpAccessOptions"
        Me.grpAccessOptions.TabStop = False
        '
        'chkAccessReaderEnableStrobe
        '
        Me.chkAccessReaderEnableStrobe.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessReaderEnableStrobe, "chkAccessReaderEnableStrobe")
        Me.chkAccessReaderEnableStrobe.Name = "chkAccessReaderEnableStrobe"
        Me.chkAccessReaderEnableStrobe.UseVisualStyleBackColor = False
        '
        'chkAccessReader1RequestToExit
        '
        Me.chkAccessReader1RequestToExit.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessReader1RequestToExit, "chkAccessReader1RequestToExit")
        Me.chkAccessReader1RequestToExit.Name = "chkAccessReader1RequestToExit"
        Me.chkAccessReader1RequestToExit.UseVisualStyleBackColor = False
        '
        'chkAccessReader2RequestToExit
        '
        Me.chkAccessReader2RequestToExit.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessReader2RequestToExit, "chkAccessReader2RequestToExit")
        Me.chkAccessReader2RequestToExit.Name = "chkAccessReader2RequestToExit"
        Me.chkAccessReader2RequestToExit.UseVisualStyleBackColor = False
        '
        'chkAccessReader3RequestToExit
        '
        Me.chkAccessReader3RequestToExit.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessReader3RequestToExit, "chkAccessReader3RequestToExit")
        Me.chkAccessReader3RequestToExit.Name = "chkAccessReader3RequestToExit"
        Me.chkAccessReader3RequestToExit.UseVisualStyleBackColor = False
        '
        'chkAccessArmDoubleRead
        '
        Me.chkAccessArmDoubleRead.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessArmDoubleRead, "chkAccessArmDoubleRead")
        Me.chkAccessArmDoubleRead.Name = "chkAccessArmDoubleRead"
        Me.chkAccessArmDoubleRead.UseVisualStyleBackColor = False
        '
        'chkAccessArmSingleReadPushbutton
        '
        Me.chkAccessArmSingleReadPushbutton.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessArmSingleReadPushbutton, "chkAccessArmSingleReadPushbutton")
        Me.chkAccessArmSingleReadPushbutton.Name = "chkAccessArmSingleReadPushbutton"
        Me.chkAccessArmSingleReadPushbutton.UseVisualStyleBackColor = False
        '
        'chkAccessDisarm
        '
        Me.chkAccessDisarm.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessDisarm, "chkAccessDisarm")
        Me.chkAccessDisarm.Name = "chkAccessDisarm"
        Me.chkAccessDisarm.UseVisualStyleBackColor = False
        '
        'chkAccessUseReaderAddresses
        '
        Me.chkAccessUseReaderAddresses.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessUseReaderAddresses, "chkAccessUseReaderAddresses")
        Me.chkAccessUseReaderAddresses.Name = "chkAccessUseReaderAddresses"
        Me.chkAccessUseReaderAddresses.UseVisualStyleBackColor = False
        '
        'grpDoorAjar
        '
        Me.grpDoorAjar.Controls.Add(Me.chkAccessDoorDOTLTimerToHours)
        Me.grpDoorAjar.Controls.Add(Me.chkAccessDoorDOTLTimerToMinutes)
        Me.grpDoorAjar.Controls.Add(Me.chkAccessDoorFlashKeypad)
        Me.grpDoorAjar.Controls.Add(Me.chkAccessDoorOutputExpanderZone)
        Me.grpDoorAjar.Controls.Add(Me.chkAccessLatchOrZoneFollow)
        Me.grpDoorAjar.Controls.Add(Me.lblAccessDoorLeftOpenTime)
        Me.grpDoorAjar.Controls.Add(Me.txtAccessDoorLeftOpenTime)
        resources.ApplyResources(Me.grpDoorAjar, "grpDoorAjar")
        Me.grpDoorAjar.Name = "grpDoorAjar"
        Me.grpDoorAjar.TabStop = False
        '
        'chkAccessDoorDOTLTimerToHours
        '
        Me.chkAccessDoorDOTLTimerToHours.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessDoorDOTLTimerToHours, "chkAccessDoorDOTLTimerToHours")
        Me.chkAccessDoorDOTLTimerToHours.Name = "chkAccessDoorDOTLTimerToHours"
        Me.chkAccessDoorDOTLTimerToHours.UseVisualStyleBackColor = False
        '
        'chkAccessDoorDOTLTimerToMinutes
        '
        Me.chkAccessDoorDOTLTimerToMinutes.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessDoorDOTLTimerToMinutes, "chkAccessDoorDOTLTimerToMinutes")
        Me.chkAccessDoorDOTLTimerToMinutes.Name = "chkAccessDoorDOTLTimerToMinutes"
        Me.chkAccessDoorDOTLTimerToMinutes.UseVisualStyleBackColor = False
        '
        'chkAccessDoorFlashKeypad
        '
        Me.chkAccessDoorFlashKeypad.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessDoorFlashKeypad, "chkAccessDoorFlashKeypad")
        Me.chkAccessDoorFlashKeypad.Name = "chkAccessDoorFlashKeypad"
        Me.chkAccessDoorFlashKeypad.UseVisualStyleBackColor = False
        '
        'chkAccessDoorOutputExpanderZone
        '
        Me.chkAccessDoorOutputExpanderZone.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessDoorOutputExpanderZone, "chkAccessDoorOutputExpanderZone")
        Me.chkAccessDoorOutputExpanderZone.Name = "chkAccessDoorOutputExpanderZone"
        Me.chkAccessDoorOutputExpanderZone.UseVisualStyleBackColor = False
        '
        'chkAccessLatchOrZoneFollow
        '
        Me.chkAccessLatchOrZoneFollow.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessLatchOrZoneFollow, "chkAccessLatchOrZoneFollow")
        Me.chkAccessLatchOrZoneFollow.Name = "chkAccessLatchOrZoneFollow"
        Me.chkAccessLatchOrZoneFollow.UseVisualStyleBackColor = False
        '
        'grpReader3Output
        '
        Me.grpReader3Output.Controls.Add(Me.chkAccessReader3OutputAux6)
        Me.grpReader3Output.Controls.Add(Me.chkAccessReader3OutputAux7)
        Me.grpReader3Output.Controls.Add(Me.chkAccessReader3OutputAux8)
        Me.grpReader3Output.Controls.Add(Me.chkAccessReader3OutputAux5)
        Me.grpReader3Output.Controls.Add(Me.chkAccessReader3OutputAux2)
        Me.grpReader3Output.Controls.Add(Me.chkAccessReader3OutputAux3)
        Me.grpReader3Output.Controls.Add(Me.chkAccessReader3OutputAux4)
        Me.grpReader3Output.Controls.Add(Me.chkAccessReader3OutputAux1)
        resources.ApplyResources(Me.grpReader3Output, "grpReader3Output")
        Me.grpReader3Output.Name = "grpReader3Output"
        Me.grpReader3Output.TabStop = False
        '
        'chkAccessReader3OutputAux6
        '
        Me.chkAccessReader3OutputAux6.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessReader3OutputAux6, "chkAccessReader3OutputAux6")
        Me.chkAccessReader3OutputAux6.Name = "chkAccessReader3OutputAux6"
        Me.chkAccessReader3OutputAux6.UseVisualStyleBackColor = False
        '
        'chkAccessReader3OutputAux7
        '
        Me.chkAccessReader3OutputAux7.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessReader3OutputAux7, "chkAccessReader3OutputAux7")
        Me.chkAccessReader3OutputAux7.Name = "chkAccessReader3OutputAux7"
        Me.chkAccessReader3OutputAux7.UseVisualStyleBackColor = False
        '
        'chkAccessReader3OutputAux8
        '
        Me.chkAccessReader3OutputAux8.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessReader3OutputAux8, "chkAccessReader3OutputAux8")
        Me.chkAccessReader3OutputAux8.Name = "chkAccessReader3OutputAux8"
        Me.chkAccessReader3OutputAux8.UseVisualStyleBackColor = False
        '
        'chkAccessReader3OutputAux5
        '
        Me.chkAccessReader3OutputAux5.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessReader3OutputAux5, "chkAccessReader3OutputAux5")
        Me.chkAccessReader3OutputAux5.Name = "chkAccessReader3OutputAux5"
        Me.chkAccessReader3OutputAux5.UseVisualStyleBackColor = False
        '
        'chkAccessReader3OutputAux2
        '
        Me.chkAccessReader3OutputAux2.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessReader3OutputAux2, "chkAccessReader3OutputAux2")
        Me.chkAccessReader3OutputAux2.Name = "chkAccessReader3OutputAux2"
        Me.chkAccessReader3OutputAux2.UseVisualStyleBackColor = False
        '
        'chkAccessReader3OutputAux3
        '
        Me.chkAccessReader3OutputAux3.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessReader3OutputAux3, "chkAccessReader3OutputAux3")
        Me.chkAccessReader3OutputAux3.Name = "chkAccessReader3OutputAux3"
        Me.chkAccessReader3OutputAux3.UseVisualStyleBackColor = False
        '
        'chkAccessReader3OutputAux4
        '
        Me.chkAccessReader3OutputAux4.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessReader3OutputAux4, "chkAccessReader3OutputAux4")
        Me.chkAccessReader3OutputAux4.Name = "chkAccessReader3OutputAux4"
        Me.chkAccessReader3OutputAux4.UseVisualStyleBackColor = False
        '
        'chkAccessReader3OutputAux1
        '
        Me.chkAccessReader3OutputAux1.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.chkAccessReader3OutputAux1, "chkAccessReader3OutputAux1")
        Me.chkAccessReader3OutputAux1.Name = "chkAccessReader3OutputAux1"
        Me.chkAccessReader3OutputAux1.UseVisualStyleBackColor = False
        '
        'lblAccessReader3OutputTimer
        '
        Me.lblAccessReader3OutputTimer.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblAccessReader3OutputTimer, "lblAccessReader3OutputTimer")
        Me.lblAccessReader3OutputTimer.Name = "lblAccessReader3OutputTimer"
        '
        'txtAccessReader3OutputTimer
        '
        resources.ApplyResources(Me.txtAccessReader3OutputTimer, "txtAccessReader3OutputTimer")
        Me.txtAccessReader3OutputTimer.Name = "txtAccessReader3OutputTimer"
        '
        'PictureBox1
        '
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'picProximityReader
        '
        Me.picProximityReader.Image = My.Resources.Resources.ProxReader
        resources.ApplyResources(Me.picProximityReader, "picProximityReader")
        Me.picProximityReader.Name = "picProximityReader"
        Me.picProximityReader.TabStop = False
        '
        'pageD8_D16AccessControl
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.picProximityReader)
        Me.Controls.Add(Me.grpDoorAjarZones)
        Me.Controls.Add(Me.grpReader2Output)
        Me.Controls.Add(Me.grpReader1Output)
        Me.Controls.Add(Me.grpAccessOptions)
        Me.Controls.Add(Me.grpDoorAjar)
        Me.Controls.Add(Me.grpReader3Output)
        Me.Controls.Add(Me.lblAccessReader1OutputTimer)
        Me.Controls.Add(Me.txtAccessReader1OutputTimer)
        Me.Controls.Add(Me.lblAccessReader2OutputTimer)
        Me.Controls.Add(Me.txtAccessReader2OutputTimer)
        Me.Controls.Add(Me.lblAccessReader3OutputTimer)
        Me.Controls.Add(Me.txtAccessReader3OutputTimer)
        Me.Name = "pageD8_D16AccessControl"
        Me.grpDoorAjarZones.ResumeLayout(False)
        Me.grpReader2Output.ResumeLayout(False)
        Me.grpReader1Output.ResumeLayout(False)
        Me.grpAccessOptions.ResumeLayout(False)
        Me.grpDoorAjar.ResumeLayout(False)
        Me.grpDoorAjar.PerformLayout()
        Me.grpReader3Output.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picProximityReader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
