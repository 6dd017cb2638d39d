Partial Class pageD24Dialler
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.txtDiallerPhone1 = New System.Windows.Forms.TextBox()
        Me.txtDiallerFirstTestCallTime = New System.Windows.Forms.TextBox()
        Me.chkDiallerAlarmMultipleReport = New System.Windows.Forms.CheckBox()
        Me.btnDiallerDefault = New System.Windows.Forms.Button()
        Me.cboDiallerAlarmRestoreReport = New System.Windows.Forms.ComboBox()
        Me.lblDiallerNumberOfRings = New System.Windows.Forms.Label()
        Me.lblDiallerOpenCloseReport = New System.Windows.Forms.Label()
        Me.lblDiallerDialType = New System.Windows.Forms.Label()
        Me.txtDiallerCodeAdministrator = New System.Windows.Forms.TextBox()
        Me.txtDiallerCodeArea1 = New System.Windows.Forms.TextBox()
        Me.txtDiallerClosePhoneNumber = New System.Windows.Forms.TextBox()
        Me.txtDiallerCodeArea2 = New System.Windows.Forms.TextBox()
        Me.txtDiallerCodeArea3 = New System.Windows.Forms.TextBox()
        Me.cboDiallerReportingFormat = New System.Windows.Forms.ComboBox()
        Me.FraAbortZones = New System.Windows.Forms.GroupBox()
        Me.chkDiallerAlarmAbortZone24 = New System.Windows.Forms.CheckBox()
        Me.chkDiallerAlarmAbortZone23 = New System.Windows.Forms.CheckBox()
        Me.chkDiallerAlarmAbortZone22 = New System.Windows.Forms.CheckBox()
        Me.chkDiallerAlarmAbortZone21 = New System.Windows.Forms.CheckBox()
        Me.chkDiallerAlarmAbortZone20 = New System.Windows.Forms.CheckBox()
        Me.chkDiallerAlarmAbortZone19 = New System.Windows.Forms.CheckBox()
        Me.chkDiallerAlarmAbortZone18 = New System.Windows.Forms.CheckBox()
        Me.chkDiallerAlarmAbortZone17 = New System.Windows.Forms.CheckBox()
        Me.chkDiallerAlarmAbortZone16 = New System.Windows.Forms.CheckBox()
        Me.chkDiallerAlarmAbortZone15 = New System.Windows.Forms.CheckBox()
        Me.chkDiallerAlarmAbortZone14 = New System.Windows.Forms.CheckBox()
        Me.chkDiallerAlarmAbortZone13 = New System.Windows.Forms.CheckBox()
        Me.chkDiallerAlarmAbortZone12 = New System.Windows.Forms.CheckBox()
        Me.chkDiallerAlarmAbortZone11 = New System.Windows.Forms.CheckBox()
        Me.chkDiallerAlarmAbortZone10 = New System.Windows.Forms.CheckBox()
        Me.chkDiallerAlarmAbortZone9 = New System.Windows.Forms.CheckBox()
        Me.chkDiallerAlarmAbortZone8 = New System.Windows.Forms.CheckBox()
        Me.chkDiallerAlarmAbortZone7 = New System.Windows.Forms.CheckBox()
        Me.chkDiallerAlarmAbortZone6 = New System.Windows.Forms.CheckBox()
        Me.chkDiallerAlarmAbortZone5 = New System.Windows.Forms.CheckBox()
        Me.chkDiallerAlarmAbortZone4 = New System.Windows.Forms.CheckBox()
        Me.chkDiallerAlarmAbortZone3 = New System.Windows.Forms.CheckBox()
        Me.chkDiallerAlarmAbortZone2 = New System.Windows.Forms.CheckBox()
        Me.chkDiallerAlarmAbortZone1 = New System.Windows.Forms.CheckBox()
        Me.lblDiallerPhone3 = New System.Windows.Forms.Label()
        Me.chkDiallerReportProgAccess = New System.Windows.Forms.CheckBox()
        Me.lblDiallerCodeArea3 = New System.Windows.Forms.Label()
        Me.lblDiallerPhoneNumberOptions = New System.Windows.Forms.Label()
        Me.lblDiallerClosePhoneNumber = New System.Windows.Forms.Label()
        Me.lblDiallerTestCallTime = New System.Windows.Forms.Label()
        Me.lblDiallerAlarmMainsFailDelay = New System.Windows.Forms.Label()
        Me.lblDiallerAlarmAbortDelay = New System.Windows.Forms.Label()
        Me.lblDiallerFirstTestCallTime = New System.Windows.Forms.Label()
        Me.lblDiallerCodeArea2 = New System.Windows.Forms.Label()
        Me.txtDiallerPhone2 = New System.Windows.Forms.TextBox()
        Me.txtDiallerPhone3 = New System.Windows.Forms.TextBox()
        Me.txtDiallerNumberOfRings = New System.Windows.Forms.TextBox()
        Me.txtDiallerAlarmMainsFailDelay = New System.Windows.Forms.TextBox()
        Me.txtDiallerAlarmAbortDelay = New System.Windows.Forms.TextBox()
        Me.txtDiallerTestCallTime = New System.Windows.Forms.TextBox()
        Me.txtDiallerOpenPhoneNumber = New System.Windows.Forms.TextBox()
        Me.cboDiallerDialType = New System.Windows.Forms.ComboBox()
        Me.cboDiallerPhoneNumberOptions = New System.Windows.Forms.ComboBox()
        Me.cboDiallerOpenCloseReport = New System.Windows.Forms.ComboBox()
        Me.lblDiallerCodeArea1 = New System.Windows.Forms.Label()
        Me.chkDiallerEnableEasyCall = New System.Windows.Forms.CheckBox()
        Me.lblDiallerPhone1 = New System.Windows.Forms.Label()
        Me.lblDiallerReportingFormat = New System.Windows.Forms.Label()
        Me.lblDiallerOpenPhoneNumber = New System.Windows.Forms.Label()
        Me.lblDiallerCodeAdministrator = New System.Windows.Forms.Label()
        Me.faRemoteOptions = New System.Windows.Forms.GroupBox()
        Me.chkDiallerEnableDisarmAll = New System.Windows.Forms.CheckBox()
        Me.chkDiallerEnableAux1Aux2 = New System.Windows.Forms.CheckBox()
        Me.chkDiallerEnableArea3Arming = New System.Windows.Forms.CheckBox()
        Me.chkDiallerEnableArea2Arming = New System.Windows.Forms.CheckBox()
        Me.chkDiallerEnableArea1Arming = New System.Windows.Forms.CheckBox()
        Me.chkDiallerEnableAdminAreaArming = New System.Windows.Forms.CheckBox()
        Me.chkDiallerEnableUploadDownload = New System.Windows.Forms.CheckBox()
        Me.chkDiallerEnableCallBack = New System.Windows.Forms.CheckBox()
        Me.lblDiallerPhone2 = New System.Windows.Forms.Label()
        Me.lblDiallerAlarmRestoreReport = New System.Windows.Forms.Label()
        Me.FraAbortZones.SuspendLayout()
        Me.faRemoteOptions.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtDiallerPhone1
        '
        Me.txtDiallerPhone1.AcceptsReturn = True
        Me.txtDiallerPhone1.BackColor = System.Drawing.SystemColors.Window
        Me.txtDiallerPhone1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDiallerPhone1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiallerPhone1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDiallerPhone1.Location = New System.Drawing.Point(216, 72)
        Me.txtDiallerPhone1.MaxLength = 18
        Me.txtDiallerPhone1.Name = "txtDiallerPhone1"
        Me.txtDiallerPhone1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDiallerPhone1.Size = New System.Drawing.Size(130, 20)
        Me.txtDiallerPhone1.TabIndex = 178
        '
        'txtDiallerFirstTestCallTime
        '
        Me.txtDiallerFirstTestCallTime.AcceptsReturn = True
        Me.txtDiallerFirstTestCallTime.BackColor = System.Drawing.SystemColors.Window
        Me.txtDiallerFirstTestCallTime.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDiallerFirstTestCallTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiallerFirstTestCallTime.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDiallerFirstTestCallTime.Location = New System.Drawing.Point(600, 376)
        Me.txtDiallerFirstTestCallTime.MaxLength = 3
        Me.txtDiallerFirstTestCallTime.Name = "txtDiallerFirstTestCallTime"
        Me.txtDiallerFirstTestCallTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDiallerFirstTestCallTime.Size = New System.Drawing.Size(30, 20)
        Me.txtDiallerFirstTestCallTime.TabIndex = 153
        Me.txtDiallerFirstTestCallTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDiallerFirstTestCallTime.Visible = False
        '
        'chkDiallerAlarmMultipleReport
        '
        Me.chkDiallerAlarmMultipleReport.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerAlarmMultipleReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDiallerAlarmMultipleReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDiallerAlarmMultipleReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDiallerAlarmMultipleReport.Location = New System.Drawing.Point(410, 233)
        Me.chkDiallerAlarmMultipleReport.Name = "chkDiallerAlarmMultipleReport"
        Me.chkDiallerAlarmMultipleReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDiallerAlarmMultipleReport.Size = New System.Drawing.Size(210, 16)
        Me.chkDiallerAlarmMultipleReport.TabIndex = 146
        Me.chkDiallerAlarmMultipleReport.Text = "P65E 1E: Multiple Report"
        Me.chkDiallerAlarmMultipleReport.UseVisualStyleBackColor = False
        '
        'btnDiallerDefault
        '
        Me.btnDiallerDefault.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnDiallerDefault.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDiallerDefault.Image = My.Resources.Resources.Default16
        Me.btnDiallerDefault.Location = New System.Drawing.Point(24, 16)
        Me.btnDiallerDefault.Name = "btnDiallerDefault"
        Me.btnDiallerDefault.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnDiallerDefault.Size = New System.Drawing.Size(152, 40)
        Me.btnDiallerDefault.TabIndex = 155
        Me.btnDiallerDefault.Text = "P983E: Default Dialler"
        Me.btnDiallerDefault.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnDiallerDefault.UseVisualStyleBackColor = True
        '
        'cboDiallerAlarmRestoreReport
        '
        Me.cboDiallerAlarmRestoreReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboDiallerAlarmRestoreReport.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDiallerAlarmRestoreReport.DropDownWidth = 200
        Me.cboDiallerAlarmRestoreReport.Location = New System.Drawing.Point(192, 358)
        Me.cboDiallerAlarmRestoreReport.Name = "cboDiallerAlarmRestoreReport"
        Me.cboDiallerAlarmRestoreReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboDiallerAlarmRestoreReport.Size = New System.Drawing.Size(200, 21)
        Me.cboDiallerAlarmRestoreReport.TabIndex = 143
        '
        'lblDiallerNumberOfRings
        '
        Me.lblDiallerNumberOfRings.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerNumberOfRings.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDiallerNumberOfRings.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiallerNumberOfRings.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDiallerNumberOfRings.Location = New System.Drawing.Point(410, 304)
        Me.lblDiallerNumberOfRings.Name = "lblDiallerNumberOfRings"
        Me.lblDiallerNumberOfRings.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDiallerNumberOfRings.Size = New System.Drawing.Size(180, 20)
        Me.lblDiallerNumberOfRings.TabIndex = 164
        Me.lblDiallerNumberOfRings.Text = "P59E: Number of Rings"
        Me.lblDiallerNumberOfRings.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDiallerOpenCloseReport
        '
        Me.lblDiallerOpenCloseReport.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerOpenCloseReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDiallerOpenCloseReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiallerOpenCloseReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDiallerOpenCloseReport.Location = New System.Drawing.Point(24, 418)
        Me.lblDiallerOpenCloseReport.Name = "lblDiallerOpenCloseReport"
        Me.lblDiallerOpenCloseReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDiallerOpenCloseReport.Size = New System.Drawing.Size(160, 20)
        Me.lblDiallerOpenCloseReport.TabIndex = 171
        Me.lblDiallerOpenCloseReport.Text = "P60E: Open/Close Report"
        Me.lblDiallerOpenCloseReport.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDiallerDialType
        '
        Me.lblDiallerDialType.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerDialType.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDiallerDialType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiallerDialType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDiallerDialType.Location = New System.Drawing.Point(24, 328)
        Me.lblDiallerDialType.Name = "lblDiallerDialType"
        Me.lblDiallerDialType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDiallerDialType.Size = New System.Drawing.Size(160, 20)
        Me.lblDiallerDialType.TabIndex = 169
        Me.lblDiallerDialType.Text = "P55E: Dial Type"
        Me.lblDiallerDialType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDiallerCodeAdministrator
        '
        Me.txtDiallerCodeAdministrator.AcceptsReturn = True
        Me.txtDiallerCodeAdministrator.BackColor = System.Drawing.SystemColors.Window
        Me.txtDiallerCodeAdministrator.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDiallerCodeAdministrator.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiallerCodeAdministrator.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDiallerCodeAdministrator.Location = New System.Drawing.Point(216, 192)
        Me.txtDiallerCodeAdministrator.MaxLength = 4
        Me.txtDiallerCodeAdministrator.Name = "txtDiallerCodeAdministrator"
        Me.txtDiallerCodeAdministrator.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDiallerCodeAdministrator.Size = New System.Drawing.Size(38, 20)
        Me.txtDiallerCodeAdministrator.TabIndex = 137
        Me.txtDiallerCodeAdministrator.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDiallerCodeArea1
        '
        Me.txtDiallerCodeArea1.AcceptsReturn = True
        Me.txtDiallerCodeArea1.BackColor = System.Drawing.SystemColors.Window
        Me.txtDiallerCodeArea1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDiallerCodeArea1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiallerCodeArea1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDiallerCodeArea1.Location = New System.Drawing.Point(216, 216)
        Me.txtDiallerCodeArea1.MaxLength = 4
        Me.txtDiallerCodeArea1.Name = "txtDiallerCodeArea1"
        Me.txtDiallerCodeArea1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDiallerCodeArea1.Size = New System.Drawing.Size(38, 20)
        Me.txtDiallerCodeArea1.TabIndex = 138
        Me.txtDiallerCodeArea1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDiallerClosePhoneNumber
        '
        Me.txtDiallerClosePhoneNumber.AcceptsReturn = True
        Me.txtDiallerClosePhoneNumber.BackColor = System.Drawing.SystemColors.Window
        Me.txtDiallerClosePhoneNumber.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDiallerClosePhoneNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiallerClosePhoneNumber.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDiallerClosePhoneNumber.Location = New System.Drawing.Point(216, 168)
        Me.txtDiallerClosePhoneNumber.MaxLength = 18
        Me.txtDiallerClosePhoneNumber.Name = "txtDiallerClosePhoneNumber"
        Me.txtDiallerClosePhoneNumber.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDiallerClosePhoneNumber.Size = New System.Drawing.Size(130, 20)
        Me.txtDiallerClosePhoneNumber.TabIndex = 149
        '
        'txtDiallerCodeArea2
        '
        Me.txtDiallerCodeArea2.AcceptsReturn = True
        Me.txtDiallerCodeArea2.BackColor = System.Drawing.SystemColors.Window
        Me.txtDiallerCodeArea2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDiallerCodeArea2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiallerCodeArea2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDiallerCodeArea2.Location = New System.Drawing.Point(216, 240)
        Me.txtDiallerCodeArea2.MaxLength = 4
        Me.txtDiallerCodeArea2.Name = "txtDiallerCodeArea2"
        Me.txtDiallerCodeArea2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDiallerCodeArea2.Size = New System.Drawing.Size(38, 20)
        Me.txtDiallerCodeArea2.TabIndex = 139
        Me.txtDiallerCodeArea2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDiallerCodeArea3
        '
        Me.txtDiallerCodeArea3.AcceptsReturn = True
        Me.txtDiallerCodeArea3.BackColor = System.Drawing.SystemColors.Window
        Me.txtDiallerCodeArea3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDiallerCodeArea3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiallerCodeArea3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDiallerCodeArea3.Location = New System.Drawing.Point(216, 264)
        Me.txtDiallerCodeArea3.MaxLength = 4
        Me.txtDiallerCodeArea3.Name = "txtDiallerCodeArea3"
        Me.txtDiallerCodeArea3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDiallerCodeArea3.Size = New System.Drawing.Size(38, 20)
        Me.txtDiallerCodeArea3.TabIndex = 140
        Me.txtDiallerCodeArea3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboDiallerReportingFormat
        '
        Me.cboDiallerReportingFormat.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboDiallerReportingFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDiallerReportingFormat.Location = New System.Drawing.Point(192, 298)
        Me.cboDiallerReportingFormat.Name = "cboDiallerReportingFormat"
        Me.cboDiallerReportingFormat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboDiallerReportingFormat.Size = New System.Drawing.Size(200, 21)
        Me.cboDiallerReportingFormat.TabIndex = 141
        '
        'FraAbortZones
        '
        Me.FraAbortZones.Controls.Add(Me.chkDiallerAlarmAbortZone24)
        Me.FraAbortZones.Controls.Add(Me.chkDiallerAlarmAbortZone23)
        Me.FraAbortZones.Controls.Add(Me.chkDiallerAlarmAbortZone22)
        Me.FraAbortZones.Controls.Add(Me.chkDiallerAlarmAbortZone21)
        Me.FraAbortZones.Controls.Add(Me.chkDiallerAlarmAbortZone20)
        Me.FraAbortZones.Controls.Add(Me.chkDiallerAlarmAbortZone19)
        Me.FraAbortZones.Controls.Add(Me.chkDiallerAlarmAbortZone18)
        Me.FraAbortZones.Controls.Add(Me.chkDiallerAlarmAbortZone17)
        Me.FraAbortZones.Controls.Add(Me.chkDiallerAlarmAbortZone16)
        Me.FraAbortZones.Controls.Add(Me.chkDiallerAlarmAbortZone15)
        Me.FraAbortZones.Controls.Add(Me.chkDiallerAlarmAbortZone14)
        Me.FraAbortZones.Controls.Add(Me.chkDiallerAlarmAbortZone13)
        Me.FraAbortZones.Controls.Add(Me.chkDiallerAlarmAbortZone12)
        Me.FraAbortZones.Controls.Add(Me.chkDiallerAlarmAbortZone11)
        Me.FraAbortZones.Controls.Add(Me.chkDiallerAlarmAbortZone10)
        Me.FraAbortZones.Controls.Add(Me.chkDiallerAlarmAbortZone9)
        Me.FraAbortZones.Controls.Add(Me.chkDiallerAlarmAbortZone8)
        Me.FraAbortZones.Controls.Add(Me.chkDiallerAlarmAbortZone7)
        Me.FraAbortZones.Controls.Add(Me.chkDiallerAlarmAbortZone6)
        Me.FraAbortZones.Controls.Add(Me.chkDiallerAlarmAbortZone5)
        Me.FraAbortZones.Controls.Add(Me.chkDiallerAlarmAbortZone4)
        Me.FraAbortZones.Controls.Add(Me.chkDiallerAlarmAbortZone3)
        Me.FraAbortZones.Controls.Add(Me.chkDiallerAlarmAbortZone2)
        Me.FraAbortZones.Controls.Add(Me.chkDiallerAlarmAbortZone1)
        Me.FraAbortZones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FraAbortZones.Location = New System.Drawing.Point(656, 32)
        Me.FraAbortZones.Name = "FraAbortZones"
        Me.FraAbortZones.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraAbortZones.Size = New System.Drawing.Size(95, 416)
        Me.FraAbortZones.TabIndex = 156
        Me.FraAbortZones.TabStop = False
        Me.FraAbortZones.Text = "P69E: Abort"
        '
        'chkDiallerAlarmAbortZone24
        '
        Me.chkDiallerAlarmAbortZone24.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerAlarmAbortZone24.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDiallerAlarmAbortZone24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDiallerAlarmAbortZone24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDiallerAlarmAbortZone24.Location = New System.Drawing.Point(10, 388)
        Me.chkDiallerAlarmAbortZone24.Name = "chkDiallerAlarmAbortZone24"
        Me.chkDiallerAlarmAbortZone24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDiallerAlarmAbortZone24.Size = New System.Drawing.Size(70, 16)
        Me.chkDiallerAlarmAbortZone24.TabIndex = 87
        Me.chkDiallerAlarmAbortZone24.Text = "Zone 24"
        Me.chkDiallerAlarmAbortZone24.UseVisualStyleBackColor = False
        '
        'chkDiallerAlarmAbortZone23
        '
        Me.chkDiallerAlarmAbortZone23.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerAlarmAbortZone23.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDiallerAlarmAbortZone23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDiallerAlarmAbortZone23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDiallerAlarmAbortZone23.Location = New System.Drawing.Point(10, 372)
        Me.chkDiallerAlarmAbortZone23.Name = "chkDiallerAlarmAbortZone23"
        Me.chkDiallerAlarmAbortZone23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDiallerAlarmAbortZone23.Size = New System.Drawing.Size(70, 16)
        Me.chkDiallerAlarmAbortZone23.TabIndex = 86
        Me.chkDiallerAlarmAbortZone23.Text = "Zone 23"
        Me.chkDiallerAlarmAbortZone23.UseVisualStyleBackColor = False
        '
        'chkDiallerAlarmAbortZone22
        '
        Me.chkDiallerAlarmAbortZone22.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerAlarmAbortZone22.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDiallerAlarmAbortZone22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDiallerAlarmAbortZone22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDiallerAlarmAbortZone22.Location = New System.Drawing.Point(10, 356)
        Me.chkDiallerAlarmAbortZone22.Name = "chkDiallerAlarmAbortZone22"
        Me.chkDiallerAlarmAbortZone22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDiallerAlarmAbortZone22.Size = New System.Drawing.Size(70, 16)
        Me.chkDiallerAlarmAbortZone22.TabIndex = 85
        Me.chkDiallerAlarmAbortZone22.Text = "Zone 22"
        Me.chkDiallerAlarmAbortZone22.UseVisualStyleBackColor = False
        '
        'chkDiallerAlarmAbortZone21
        '
        Me.chkDiallerAlarmAbortZone21.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerAlarmAbortZone21.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDiallerAlarmAbortZone21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDiallerAlarmAbortZone21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDiallerAlarmAbortZone21.Location = New System.Drawing.Point(10, 340)
        Me.chkDiallerAlarmAbortZone21.Name = "chkDiallerAlarmAbortZone21"
        Me.chkDiallerAlarmAbortZone21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDiallerAlarmAbortZone21.Size = New System.Drawing.Size(70, 16)
        Me.chkDiallerAlarmAbortZone21.TabIndex = 84
        Me.chkDiallerAlarmAbortZone21.Text = "Zone 21"
        Me.chkDiallerAlarmAbortZone21.UseVisualStyleBackColor = False
        '
        'chkDiallerAlarmAbortZone20
        '
        Me.chkDiallerAlarmAbortZone20.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerAlarmAbortZone20.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDiallerAlarmAbortZone20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDiallerAlarmAbortZone20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDiallerAlarmAbortZone20.Location = New System.Drawing.Point(10, 324)
        Me.chkDiallerAlarmAbortZone20.Name = "chkDiallerAlarmAbortZone20"
        Me.chkDiallerAlarmAbortZone20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDiallerAlarmAbortZone20.Size = New System.Drawing.Size(70, 16)
        Me.chkDiallerAlarmAbortZone20.TabIndex = 83
        Me.chkDiallerAlarmAbortZone20.Text = "Zone 20"
        Me.chkDiallerAlarmAbortZone20.UseVisualStyleBackColor = False
        '
        'chkDiallerAlarmAbortZone19
        '
        Me.chkDiallerAlarmAbortZone19.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerAlarmAbortZone19.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDiallerAlarmAbortZone19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDiallerAlarmAbortZone19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDiallerAlarmAbortZone19.Location = New System.Drawing.Point(10, 308)
        Me.chkDiallerAlarmAbortZone19.Name = "chkDiallerAlarmAbortZone19"
        Me.chkDiallerAlarmAbortZone19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDiallerAlarmAbortZone19.Size = New System.Drawing.Size(70, 16)
        Me.chkDiallerAlarmAbortZone19.TabIndex = 82
        Me.chkDiallerAlarmAbortZone19.Text = "Zone 19"
        Me.chkDiallerAlarmAbortZone19.UseVisualStyleBackColor = False
        '
        'chkDiallerAlarmAbortZone18
        '
        Me.chkDiallerAlarmAbortZone18.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerAlarmAbortZone18.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDiallerAlarmAbortZone18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDiallerAlarmAbortZone18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDiallerAlarmAbortZone18.Location = New System.Drawing.Point(10, 292)
        Me.chkDiallerAlarmAbortZone18.Name = "chkDiallerAlarmAbortZone18"
        Me.chkDiallerAlarmAbortZone18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDiallerAlarmAbortZone18.Size = New System.Drawing.Size(70, 16)
        Me.chkDiallerAlarmAbortZone18.TabIndex = 81
        Me.chkDiallerAlarmAbortZone18.Text = "Zone 18"
        Me.chkDiallerAlarmAbortZone18.UseVisualStyleBackColor = False
        '
        'chkDiallerAlarmAbortZone17
        '
        Me.chkDiallerAlarmAbortZone17.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerAlarmAbortZone17.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDiallerAlarmAbortZone17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDiallerAlarmAbortZone17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDiallerAlarmAbortZone17.Location = New System.Drawing.Point(10, 276)
        Me.chkDiallerAlarmAbortZone17.Name = "chkDiallerAlarmAbortZone17"
        Me.chkDiallerAlarmAbortZone17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDiallerAlarmAbortZone17.Size = New System.Drawing.Size(70, 16)
        Me.chkDiallerAlarmAbortZone17.TabIndex = 80
        Me.chkDiallerAlarmAbortZone17.Text = "Zone 17"
        Me.chkDiallerAlarmAbortZone17.UseVisualStyleBackColor = False
        '
        'chkDiallerAlarmAbortZone16
        '
        Me.chkDiallerAlarmAbortZone16.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerAlarmAbortZone16.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDiallerAlarmAbortZone16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDiallerAlarmAbortZone16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDiallerAlarmAbortZone16.Location = New System.Drawing.Point(10, 260)
        Me.chkDiallerAlarmAbortZone16.Name = "chkDiallerAlarmAbortZone16"
        Me.chkDiallerAlarmAbortZone16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDiallerAlarmAbortZone16.Size = New System.Drawing.Size(70, 16)
        Me.chkDiallerAlarmAbortZone16.TabIndex = 79
        Me.chkDiallerAlarmAbortZone16.Text = "Zone 16"
        Me.chkDiallerAlarmAbortZone16.UseVisualStyleBackColor = False
        '
        'chkDiallerAlarmAbortZone15
        '
        Me.chkDiallerAlarmAbortZone15.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerAlarmAbortZone15.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDiallerAlarmAbortZone15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDiallerAlarmAbortZone15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDiallerAlarmAbortZone15.Location = New System.Drawing.Point(10, 244)
        Me.chkDiallerAlarmAbortZone15.Name = "chkDiallerAlarmAbortZone15"
        Me.chkDiallerAlarmAbortZone15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDiallerAlarmAbortZone15.Size = New System.Drawing.Size(70, 16)
        Me.chkDiallerAlarmAbortZone15.TabIndex = 78
        Me.chkDiallerAlarmAbortZone15.Text = "Zone 15"
        Me.chkDiallerAlarmAbortZone15.UseVisualStyleBackColor = False
        '
        'chkDiallerAlarmAbortZone14
        '
        Me.chkDiallerAlarmAbortZone14.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerAlarmAbortZone14.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDiallerAlarmAbortZone14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDiallerAlarmAbortZone14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDiallerAlarmAbortZone14.Location = New System.Drawing.Point(10, 228)
        Me.chkDiallerAlarmAbortZone14.Name = "chkDiallerAlarmAbortZone14"
        Me.chkDiallerAlarmAbortZone14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDiallerAlarmAbortZone14.Size = New System.Drawing.Size(70, 16)
        Me.chkDiallerAlarmAbortZone14.TabIndex = 77
        Me.chkDiallerAlarmAbortZone14.Text = "Zone 14"
        Me.chkDiallerAlarmAbortZone14.UseVisualStyleBackColor = False
        '
        'chkDiallerAlarmAbortZone13
        '
        Me.chkDiallerAlarmAbortZone13.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerAlarmAbortZone13.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDiallerAlarmAbortZone13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDiallerAlarmAbortZone13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDiallerAlarmAbortZone13.Location = New System.Drawing.Point(10, 212)
        Me.chkDiallerAlarmAbortZone13.Name = "chkDiallerAlarmAbortZone13"
        Me.chkDiallerAlarmAbortZone13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDiallerAlarmAbortZone13.Size = New System.Drawing.Size(70, 16)
        Me.chkDiallerAlarmAbortZone13.TabIndex = 76
        Me.chkDiallerAlarmAbortZone13.Text = "Zone 13"
        Me.chkDiallerAlarmAbortZone13.UseVisualStyleBackColor = False
        '
        'chkDiallerAlarmAbortZone12
        '
        Me.chkDiallerAlarmAbortZone12.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerAlarmAbortZone12.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDiallerAlarmAbortZone12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDiallerAlarmAbortZone12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDiallerAlarmAbortZone12.Location = New System.Drawing.Point(10, 196)
        Me.chkDiallerAlarmAbortZone12.Name = "chkDiallerAlarmAbortZone12"
        Me.chkDiallerAlarmAbortZone12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDiallerAlarmAbortZone12.Size = New System.Drawing.Size(70, 16)
        Me.chkDiallerAlarmAbortZone12.TabIndex = 75
        Me.chkDiallerAlarmAbortZone12.Text = "Zone 12"
        Me.chkDiallerAlarmAbortZone12.UseVisualStyleBackColor = False
        '
        'chkDiallerAlarmAbortZone11
        '
        Me.chkDiallerAlarmAbortZone11.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerAlarmAbortZone11.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDiallerAlarmAbortZone11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDiallerAlarmAbortZone11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDiallerAlarmAbortZone11.Location = New System.Drawing.Point(10, 180)
        Me.chkDiallerAlarmAbortZone11.Name = "chkDiallerAlarmAbortZone11"
        Me.chkDiallerAlarmAbortZone11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDiallerAlarmAbortZone11.Size = New System.Drawing.Size(70, 16)
        Me.chkDiallerAlarmAbortZone11.TabIndex = 74
        Me.chkDiallerAlarmAbortZone11.Text = "Zone 11"
        Me.chkDiallerAlarmAbortZone11.UseVisualStyleBackColor = False
        '
        'chkDiallerAlarmAbortZone10
        '
        Me.chkDiallerAlarmAbortZone10.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerAlarmAbortZone10.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDiallerAlarmAbortZone10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDiallerAlarmAbortZone10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDiallerAlarmAbortZone10.Location = New System.Drawing.Point(10, 164)
        Me.chkDiallerAlarmAbortZone10.Name = "chkDiallerAlarmAbortZone10"
        Me.chkDiallerAlarmAbortZone10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDiallerAlarmAbortZone10.Size = New System.Drawing.Size(70, 16)
        Me.chkDiallerAlarmAbortZone10.TabIndex = 73
        Me.chkDiallerAlarmAbortZone10.Text = "Zone 10"
        Me.chkDiallerAlarmAbortZone10.UseVisualStyleBackColor = False
        '
        'chkDiallerAlarmAbortZone9
        '
        Me.chkDiallerAlarmAbortZone9.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerAlarmAbortZone9.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDiallerAlarmAbortZone9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDiallerAlarmAbortZone9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDiallerAlarmAbortZone9.Location = New System.Drawing.Point(10, 148)
        Me.chkDiallerAlarmAbortZone9.Name = "chkDiallerAlarmAbortZone9"
        Me.chkDiallerAlarmAbortZone9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDiallerAlarmAbortZone9.Size = New System.Drawing.Size(70, 16)
        Me.chkDiallerAlarmAbortZone9.TabIndex = 72
        Me.chkDiallerAlarmAbortZone9.Text = "Zone 9"
        Me.chkDiallerAlarmAbortZone9.UseVisualStyleBackColor = False
        '
        'chkDiallerAlarmAbortZone8
        '
        Me.chkDiallerAlarmAbortZone8.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerAlarmAbortZone8.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDiallerAlarmAbortZone8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDiallerAlarmAbortZone8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDiallerAlarmAbortZone8.Location = New System.Drawing.Point(10, 132)
        Me.chkDiallerAlarmAbortZone8.Name = "chkDiallerAlarmAbortZone8"
        Me.chkDiallerAlarmAbortZone8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDiallerAlarmAbortZone8.Size = New System.Drawing.Size(70, 16)
        Me.chkDiallerAlarmAbortZone8.TabIndex = 71
        Me.chkDiallerAlarmAbortZone8.Text = "Zone 8"
        Me.chkDiallerAlarmAbortZone8.UseVisualStyleBackColor = False
        '
        'chkDiallerAlarmAbortZone7
        '
        Me.chkDiallerAlarmAbortZone7.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerAlarmAbortZone7.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDiallerAlarmAbortZone7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDiallerAlarmAbortZone7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDiallerAlarmAbortZone7.Location = New System.Drawing.Point(10, 116)
        Me.chkDiallerAlarmAbortZone7.Name = "chkDiallerAlarmAbortZone7"
        Me.chkDiallerAlarmAbortZone7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDiallerAlarmAbortZone7.Size = New System.Drawing.Size(70, 16)
        Me.chkDiallerAlarmAbortZone7.TabIndex = 70
        Me.chkDiallerAlarmAbortZone7.Text = "Zone 7"
        Me.chkDiallerAlarmAbortZone7.UseVisualStyleBackColor = False
        '
        'chkDiallerAlarmAbortZone6
        '
        Me.chkDiallerAlarmAbortZone6.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerAlarmAbortZone6.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDiallerAlarmAbortZone6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDiallerAlarmAbortZone6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDiallerAlarmAbortZone6.Location = New System.Drawing.Point(10, 100)
        Me.chkDiallerAlarmAbortZone6.Name = "chkDiallerAlarmAbortZone6"
        Me.chkDiallerAlarmAbortZone6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDiallerAlarmAbortZone6.Size = New System.Drawing.Size(70, 16)
        Me.chkDiallerAlarmAbortZone6.TabIndex = 69
        Me.chkDiallerAlarmAbortZone6.Text = "Zone 6"
        Me.chkDiallerAlarmAbortZone6.UseVisualStyleBackColor = False
        '
        'chkDiallerAlarmAbortZone5
        '
        Me.chkDiallerAlarmAbortZone5.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerAlarmAbortZone5.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDiallerAlarmAbortZone5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDiallerAlarmAbortZone5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDiallerAlarmAbortZone5.Location = New System.Drawing.Point(10, 84)
        Me.chkDiallerAlarmAbortZone5.Name = "chkDiallerAlarmAbortZone5"
        Me.chkDiallerAlarmAbortZone5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDiallerAlarmAbortZone5.Size = New System.Drawing.Size(70, 16)
        Me.chkDiallerAlarmAbortZone5.TabIndex = 68
        Me.chkDiallerAlarmAbortZone5.Text = "Zone 5"
        Me.chkDiallerAlarmAbortZone5.UseVisualStyleBackColor = False
        '
        'chkDiallerAlarmAbortZone4
        '
        Me.chkDiallerAlarmAbortZone4.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerAlarmAbortZone4.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDiallerAlarmAbortZone4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDiallerAlarmAbortZone4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDiallerAlarmAbortZone4.Location = New System.Drawing.Point(10, 68)
        Me.chkDiallerAlarmAbortZone4.Name = "chkDiallerAlarmAbortZone4"
        Me.chkDiallerAlarmAbortZone4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDiallerAlarmAbortZone4.Size = New System.Drawing.Size(70, 16)
        Me.chkDiallerAlarmAbortZone4.TabIndex = 67
        Me.chkDiallerAlarmAbortZone4.Text = "Zone 4"
        Me.chkDiallerAlarmAbortZone4.UseVisualStyleBackColor = False
        '
        'chkDiallerAlarmAbortZone3
        '
        Me.chkDiallerAlarmAbortZone3.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerAlarmAbortZone3.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDiallerAlarmAbortZone3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDiallerAlarmAbortZone3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDiallerAlarmAbortZone3.Location = New System.Drawing.Point(10, 52)
        Me.chkDiallerAlarmAbortZone3.Name = "chkDiallerAlarmAbortZone3"
        Me.chkDiallerAlarmAbortZone3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDiallerAlarmAbortZone3.Size = New System.Drawing.Size(70, 16)
        Me.chkDiallerAlarmAbortZone3.TabIndex = 66
        Me.chkDiallerAlarmAbortZone3.Text = "Zone 3"
        Me.chkDiallerAlarmAbortZone3.UseVisualStyleBackColor = False
        '
        'chkDiallerAlarmAbortZone2
        '
        Me.chkDiallerAlarmAbortZone2.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerAlarmAbortZone2.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDiallerAlarmAbortZone2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDiallerAlarmAbortZone2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDiallerAlarmAbortZone2.Location = New System.Drawing.Point(10, 36)
        Me.chkDiallerAlarmAbortZone2.Name = "chkDiallerAlarmAbortZone2"
        Me.chkDiallerAlarmAbortZone2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDiallerAlarmAbortZone2.Size = New System.Drawing.Size(70, 16)
        Me.chkDiallerAlarmAbortZone2.TabIndex = 65
        Me.chkDiallerAlarmAbortZone2.Text = "Zone 2"
        Me.chkDiallerAlarmAbortZone2.UseVisualStyleBackColor = False
        '
        'chkDiallerAlarmAbortZone1
        '
        Me.chkDiallerAlarmAbortZone1.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerAlarmAbortZone1.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDiallerAlarmAbortZone1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDiallerAlarmAbortZone1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDiallerAlarmAbortZone1.Location = New System.Drawing.Point(10, 20)
        Me.chkDiallerAlarmAbortZone1.Name = "chkDiallerAlarmAbortZone1"
        Me.chkDiallerAlarmAbortZone1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDiallerAlarmAbortZone1.Size = New System.Drawing.Size(70, 16)
        Me.chkDiallerAlarmAbortZone1.TabIndex = 64
        Me.chkDiallerAlarmAbortZone1.Text = "Zone 1"
        Me.chkDiallerAlarmAbortZone1.UseVisualStyleBackColor = False
        '
        'lblDiallerPhone3
        '
        Me.lblDiallerPhone3.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerPhone3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDiallerPhone3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiallerPhone3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDiallerPhone3.Location = New System.Drawing.Point(24, 120)
        Me.lblDiallerPhone3.Name = "lblDiallerPhone3"
        Me.lblDiallerPhone3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDiallerPhone3.Size = New System.Drawing.Size(185, 20)
        Me.lblDiallerPhone3.TabIndex = 163
        Me.lblDiallerPhone3.Text = "P53E: Callback Phone Number"
        Me.lblDiallerPhone3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkDiallerReportProgAccess
        '
        Me.chkDiallerReportProgAccess.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerReportProgAccess.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDiallerReportProgAccess.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDiallerReportProgAccess.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDiallerReportProgAccess.Location = New System.Drawing.Point(410, 253)
        Me.chkDiallerReportProgAccess.Name = "chkDiallerReportProgAccess"
        Me.chkDiallerReportProgAccess.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDiallerReportProgAccess.Size = New System.Drawing.Size(210, 16)
        Me.chkDiallerReportProgAccess.TabIndex = 158
        Me.chkDiallerReportProgAccess.Text = "P65E 2E: Report Access to Program Mode"
        Me.chkDiallerReportProgAccess.UseVisualStyleBackColor = False
        '
        'lblDiallerCodeArea3
        '
        Me.lblDiallerCodeArea3.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerCodeArea3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDiallerCodeArea3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiallerCodeArea3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDiallerCodeArea3.Location = New System.Drawing.Point(24, 264)
        Me.lblDiallerCodeArea3.Name = "lblDiallerCodeArea3"
        Me.lblDiallerCodeArea3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDiallerCodeArea3.Size = New System.Drawing.Size(185, 20)
        Me.lblDiallerCodeArea3.TabIndex = 176
        Me.lblDiallerCodeArea3.Text = "P753: Area 3 Client Code"
        Me.lblDiallerCodeArea3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDiallerPhoneNumberOptions
        '
        Me.lblDiallerPhoneNumberOptions.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerPhoneNumberOptions.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDiallerPhoneNumberOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiallerPhoneNumberOptions.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDiallerPhoneNumberOptions.Location = New System.Drawing.Point(24, 388)
        Me.lblDiallerPhoneNumberOptions.Name = "lblDiallerPhoneNumberOptions"
        Me.lblDiallerPhoneNumberOptions.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDiallerPhoneNumberOptions.Size = New System.Drawing.Size(160, 20)
        Me.lblDiallerPhoneNumberOptions.TabIndex = 170
        Me.lblDiallerPhoneNumberOptions.Text = "P57E: Phone Number Options"
        Me.lblDiallerPhoneNumberOptions.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDiallerClosePhoneNumber
        '
        Me.lblDiallerClosePhoneNumber.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerClosePhoneNumber.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDiallerClosePhoneNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiallerClosePhoneNumber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDiallerClosePhoneNumber.Location = New System.Drawing.Point(24, 168)
        Me.lblDiallerClosePhoneNumber.Name = "lblDiallerClosePhoneNumber"
        Me.lblDiallerClosePhoneNumber.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDiallerClosePhoneNumber.Size = New System.Drawing.Size(185, 20)
        Me.lblDiallerClosePhoneNumber.TabIndex = 174
        Me.lblDiallerClosePhoneNumber.Text = "P74E: Easycall Close Digits"
        Me.lblDiallerClosePhoneNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDiallerTestCallTime
        '
        Me.lblDiallerTestCallTime.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerTestCallTime.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDiallerTestCallTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiallerTestCallTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDiallerTestCallTime.Location = New System.Drawing.Point(410, 400)
        Me.lblDiallerTestCallTime.Name = "lblDiallerTestCallTime"
        Me.lblDiallerTestCallTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDiallerTestCallTime.Size = New System.Drawing.Size(180, 20)
        Me.lblDiallerTestCallTime.TabIndex = 167
        Me.lblDiallerTestCallTime.Text = "P71E: Test Calls Interval"
        Me.lblDiallerTestCallTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDiallerAlarmMainsFailDelay
        '
        Me.lblDiallerAlarmMainsFailDelay.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerAlarmMainsFailDelay.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDiallerAlarmMainsFailDelay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiallerAlarmMainsFailDelay.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDiallerAlarmMainsFailDelay.Location = New System.Drawing.Point(410, 328)
        Me.lblDiallerAlarmMainsFailDelay.Name = "lblDiallerAlarmMainsFailDelay"
        Me.lblDiallerAlarmMainsFailDelay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDiallerAlarmMainsFailDelay.Size = New System.Drawing.Size(180, 20)
        Me.lblDiallerAlarmMainsFailDelay.TabIndex = 165
        Me.lblDiallerAlarmMainsFailDelay.Text = "P67E: Mains Fail Delay"
        Me.lblDiallerAlarmMainsFailDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDiallerAlarmAbortDelay
        '
        Me.lblDiallerAlarmAbortDelay.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerAlarmAbortDelay.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDiallerAlarmAbortDelay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiallerAlarmAbortDelay.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDiallerAlarmAbortDelay.Location = New System.Drawing.Point(410, 352)
        Me.lblDiallerAlarmAbortDelay.Name = "lblDiallerAlarmAbortDelay"
        Me.lblDiallerAlarmAbortDelay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDiallerAlarmAbortDelay.Size = New System.Drawing.Size(180, 20)
        Me.lblDiallerAlarmAbortDelay.TabIndex = 166
        Me.lblDiallerAlarmAbortDelay.Text = "P68E: Zone Abort Delay Time"
        Me.lblDiallerAlarmAbortDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDiallerFirstTestCallTime
        '
        Me.lblDiallerFirstTestCallTime.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerFirstTestCallTime.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDiallerFirstTestCallTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiallerFirstTestCallTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDiallerFirstTestCallTime.Location = New System.Drawing.Point(410, 376)
        Me.lblDiallerFirstTestCallTime.Name = "lblDiallerFirstTestCallTime"
        Me.lblDiallerFirstTestCallTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDiallerFirstTestCallTime.Size = New System.Drawing.Size(180, 20)
        Me.lblDiallerFirstTestCallTime.TabIndex = 177
        Me.lblDiallerFirstTestCallTime.Text = "P70E: Time Before First Test Call"
        Me.lblDiallerFirstTestCallTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDiallerFirstTestCallTime.Visible = False
        '
        'lblDiallerCodeArea2
        '
        Me.lblDiallerCodeArea2.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerCodeArea2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDiallerCodeArea2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiallerCodeArea2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDiallerCodeArea2.Location = New System.Drawing.Point(24, 240)
        Me.lblDiallerCodeArea2.Name = "lblDiallerCodeArea2"
        Me.lblDiallerCodeArea2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDiallerCodeArea2.Size = New System.Drawing.Size(185, 20)
        Me.lblDiallerCodeArea2.TabIndex = 175
        Me.lblDiallerCodeArea2.Text = "P752: Area 2 Client Code"
        Me.lblDiallerCodeArea2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDiallerPhone2
        '
        Me.txtDiallerPhone2.AcceptsReturn = True
        Me.txtDiallerPhone2.BackColor = System.Drawing.SystemColors.Window
        Me.txtDiallerPhone2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDiallerPhone2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiallerPhone2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDiallerPhone2.Location = New System.Drawing.Point(216, 96)
        Me.txtDiallerPhone2.MaxLength = 18
        Me.txtDiallerPhone2.Name = "txtDiallerPhone2"
        Me.txtDiallerPhone2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDiallerPhone2.Size = New System.Drawing.Size(130, 20)
        Me.txtDiallerPhone2.TabIndex = 135
        '
        'txtDiallerPhone3
        '
        Me.txtDiallerPhone3.AcceptsReturn = True
        Me.txtDiallerPhone3.BackColor = System.Drawing.SystemColors.Window
        Me.txtDiallerPhone3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDiallerPhone3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiallerPhone3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDiallerPhone3.Location = New System.Drawing.Point(216, 120)
        Me.txtDiallerPhone3.MaxLength = 18
        Me.txtDiallerPhone3.Name = "txtDiallerPhone3"
        Me.txtDiallerPhone3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDiallerPhone3.Size = New System.Drawing.Size(130, 20)
        Me.txtDiallerPhone3.TabIndex = 136
        '
        'txtDiallerNumberOfRings
        '
        Me.txtDiallerNumberOfRings.AcceptsReturn = True
        Me.txtDiallerNumberOfRings.BackColor = System.Drawing.SystemColors.Window
        Me.txtDiallerNumberOfRings.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDiallerNumberOfRings.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiallerNumberOfRings.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDiallerNumberOfRings.Location = New System.Drawing.Point(600, 304)
        Me.txtDiallerNumberOfRings.MaxLength = 2
        Me.txtDiallerNumberOfRings.Name = "txtDiallerNumberOfRings"
        Me.txtDiallerNumberOfRings.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDiallerNumberOfRings.Size = New System.Drawing.Size(30, 20)
        Me.txtDiallerNumberOfRings.TabIndex = 150
        Me.txtDiallerNumberOfRings.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDiallerAlarmMainsFailDelay
        '
        Me.txtDiallerAlarmMainsFailDelay.AcceptsReturn = True
        Me.txtDiallerAlarmMainsFailDelay.BackColor = System.Drawing.SystemColors.Window
        Me.txtDiallerAlarmMainsFailDelay.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDiallerAlarmMainsFailDelay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiallerAlarmMainsFailDelay.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDiallerAlarmMainsFailDelay.Location = New System.Drawing.Point(600, 328)
        Me.txtDiallerAlarmMainsFailDelay.MaxLength = 3
        Me.txtDiallerAlarmMainsFailDelay.Name = "txtDiallerAlarmMainsFailDelay"
        Me.txtDiallerAlarmMainsFailDelay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDiallerAlarmMainsFailDelay.Size = New System.Drawing.Size(30, 20)
        Me.txtDiallerAlarmMainsFailDelay.TabIndex = 151
        Me.txtDiallerAlarmMainsFailDelay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDiallerAlarmAbortDelay
        '
        Me.txtDiallerAlarmAbortDelay.AcceptsReturn = True
        Me.txtDiallerAlarmAbortDelay.BackColor = System.Drawing.SystemColors.Window
        Me.txtDiallerAlarmAbortDelay.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDiallerAlarmAbortDelay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiallerAlarmAbortDelay.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDiallerAlarmAbortDelay.Location = New System.Drawing.Point(600, 352)
        Me.txtDiallerAlarmAbortDelay.MaxLength = 3
        Me.txtDiallerAlarmAbortDelay.Name = "txtDiallerAlarmAbortDelay"
        Me.txtDiallerAlarmAbortDelay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDiallerAlarmAbortDelay.Size = New System.Drawing.Size(30, 20)
        Me.txtDiallerAlarmAbortDelay.TabIndex = 152
        Me.txtDiallerAlarmAbortDelay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDiallerTestCallTime
        '
        Me.txtDiallerTestCallTime.AcceptsReturn = True
        Me.txtDiallerTestCallTime.BackColor = System.Drawing.SystemColors.Window
        Me.txtDiallerTestCallTime.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDiallerTestCallTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiallerTestCallTime.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDiallerTestCallTime.Location = New System.Drawing.Point(600, 400)
        Me.txtDiallerTestCallTime.MaxLength = 3
        Me.txtDiallerTestCallTime.Name = "txtDiallerTestCallTime"
        Me.txtDiallerTestCallTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDiallerTestCallTime.Size = New System.Drawing.Size(30, 20)
        Me.txtDiallerTestCallTime.TabIndex = 154
        Me.txtDiallerTestCallTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDiallerOpenPhoneNumber
        '
        Me.txtDiallerOpenPhoneNumber.AcceptsReturn = True
        Me.txtDiallerOpenPhoneNumber.BackColor = System.Drawing.SystemColors.Window
        Me.txtDiallerOpenPhoneNumber.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDiallerOpenPhoneNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiallerOpenPhoneNumber.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDiallerOpenPhoneNumber.Location = New System.Drawing.Point(216, 144)
        Me.txtDiallerOpenPhoneNumber.MaxLength = 18
        Me.txtDiallerOpenPhoneNumber.Name = "txtDiallerOpenPhoneNumber"
        Me.txtDiallerOpenPhoneNumber.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDiallerOpenPhoneNumber.Size = New System.Drawing.Size(130, 20)
        Me.txtDiallerOpenPhoneNumber.TabIndex = 148
        '
        'cboDiallerDialType
        '
        Me.cboDiallerDialType.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboDiallerDialType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDiallerDialType.DropDownWidth = 200
        Me.cboDiallerDialType.Location = New System.Drawing.Point(192, 328)
        Me.cboDiallerDialType.Name = "cboDiallerDialType"
        Me.cboDiallerDialType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboDiallerDialType.Size = New System.Drawing.Size(200, 21)
        Me.cboDiallerDialType.TabIndex = 142
        '
        'cboDiallerPhoneNumberOptions
        '
        Me.cboDiallerPhoneNumberOptions.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboDiallerPhoneNumberOptions.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDiallerPhoneNumberOptions.DropDownWidth = 350
        Me.cboDiallerPhoneNumberOptions.Location = New System.Drawing.Point(192, 388)
        Me.cboDiallerPhoneNumberOptions.Name = "cboDiallerPhoneNumberOptions"
        Me.cboDiallerPhoneNumberOptions.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboDiallerPhoneNumberOptions.Size = New System.Drawing.Size(200, 21)
        Me.cboDiallerPhoneNumberOptions.TabIndex = 144
        '
        'cboDiallerOpenCloseReport
        '
        Me.cboDiallerOpenCloseReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboDiallerOpenCloseReport.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDiallerOpenCloseReport.DropDownWidth = 350
        Me.cboDiallerOpenCloseReport.Location = New System.Drawing.Point(192, 418)
        Me.cboDiallerOpenCloseReport.Name = "cboDiallerOpenCloseReport"
        Me.cboDiallerOpenCloseReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboDiallerOpenCloseReport.Size = New System.Drawing.Size(200, 21)
        Me.cboDiallerOpenCloseReport.TabIndex = 145
        '
        'lblDiallerCodeArea1
        '
        Me.lblDiallerCodeArea1.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerCodeArea1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDiallerCodeArea1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiallerCodeArea1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDiallerCodeArea1.Location = New System.Drawing.Point(24, 216)
        Me.lblDiallerCodeArea1.Name = "lblDiallerCodeArea1"
        Me.lblDiallerCodeArea1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDiallerCodeArea1.Size = New System.Drawing.Size(185, 20)
        Me.lblDiallerCodeArea1.TabIndex = 160
        Me.lblDiallerCodeArea1.Text = "P751: Area 1 Client Code"
        Me.lblDiallerCodeArea1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkDiallerEnableEasyCall
        '
        Me.chkDiallerEnableEasyCall.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerEnableEasyCall.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDiallerEnableEasyCall.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDiallerEnableEasyCall.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDiallerEnableEasyCall.Location = New System.Drawing.Point(410, 273)
        Me.chkDiallerEnableEasyCall.Name = "chkDiallerEnableEasyCall"
        Me.chkDiallerEnableEasyCall.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDiallerEnableEasyCall.Size = New System.Drawing.Size(210, 16)
        Me.chkDiallerEnableEasyCall.TabIndex = 147
        Me.chkDiallerEnableEasyCall.Text = "P72E 1E: Enable Easy Call"
        Me.chkDiallerEnableEasyCall.UseVisualStyleBackColor = False
        '
        'lblDiallerPhone1
        '
        Me.lblDiallerPhone1.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerPhone1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDiallerPhone1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiallerPhone1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDiallerPhone1.Location = New System.Drawing.Point(24, 72)
        Me.lblDiallerPhone1.Name = "lblDiallerPhone1"
        Me.lblDiallerPhone1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDiallerPhone1.Size = New System.Drawing.Size(185, 20)
        Me.lblDiallerPhone1.TabIndex = 161
        Me.lblDiallerPhone1.Text = "P51E: Primary Phone Number"
        Me.lblDiallerPhone1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDiallerReportingFormat
        '
        Me.lblDiallerReportingFormat.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerReportingFormat.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDiallerReportingFormat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiallerReportingFormat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDiallerReportingFormat.Location = New System.Drawing.Point(24, 298)
        Me.lblDiallerReportingFormat.Name = "lblDiallerReportingFormat"
        Me.lblDiallerReportingFormat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDiallerReportingFormat.Size = New System.Drawing.Size(160, 20)
        Me.lblDiallerReportingFormat.TabIndex = 168
        Me.lblDiallerReportingFormat.Text = "P54E: Reporting Format"
        Me.lblDiallerReportingFormat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDiallerOpenPhoneNumber
        '
        Me.lblDiallerOpenPhoneNumber.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerOpenPhoneNumber.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDiallerOpenPhoneNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiallerOpenPhoneNumber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDiallerOpenPhoneNumber.Location = New System.Drawing.Point(24, 144)
        Me.lblDiallerOpenPhoneNumber.Name = "lblDiallerOpenPhoneNumber"
        Me.lblDiallerOpenPhoneNumber.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDiallerOpenPhoneNumber.Size = New System.Drawing.Size(185, 20)
        Me.lblDiallerOpenPhoneNumber.TabIndex = 173
        Me.lblDiallerOpenPhoneNumber.Text = "P73E: Easycall Open Digits"
        Me.lblDiallerOpenPhoneNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDiallerCodeAdministrator
        '
        Me.lblDiallerCodeAdministrator.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerCodeAdministrator.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDiallerCodeAdministrator.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiallerCodeAdministrator.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDiallerCodeAdministrator.Location = New System.Drawing.Point(24, 192)
        Me.lblDiallerCodeAdministrator.Name = "lblDiallerCodeAdministrator"
        Me.lblDiallerCodeAdministrator.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDiallerCodeAdministrator.Size = New System.Drawing.Size(185, 20)
        Me.lblDiallerCodeAdministrator.TabIndex = 159
        Me.lblDiallerCodeAdministrator.Text = "P(7)50E: Administrator Client Code"
        Me.lblDiallerCodeAdministrator.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'faRemoteOptions
        '
        Me.faRemoteOptions.Controls.Add(Me.chkDiallerEnableDisarmAll)
        Me.faRemoteOptions.Controls.Add(Me.chkDiallerEnableAux1Aux2)
        Me.faRemoteOptions.Controls.Add(Me.chkDiallerEnableArea3Arming)
        Me.faRemoteOptions.Controls.Add(Me.chkDiallerEnableArea2Arming)
        Me.faRemoteOptions.Controls.Add(Me.chkDiallerEnableArea1Arming)
        Me.faRemoteOptions.Controls.Add(Me.chkDiallerEnableAdminAreaArming)
        Me.faRemoteOptions.Controls.Add(Me.chkDiallerEnableUploadDownload)
        Me.faRemoteOptions.Controls.Add(Me.chkDiallerEnableCallBack)
        Me.faRemoteOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.faRemoteOptions.Location = New System.Drawing.Point(400, 33)
        Me.faRemoteOptions.Name = "faRemoteOptions"
        Me.faRemoteOptions.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.faRemoteOptions.Size = New System.Drawing.Size(230, 187)
        Me.faRemoteOptions.TabIndex = 157
        Me.faRemoteOptions.TabStop = False
        Me.faRemoteOptions.Text = "P58E: Remote Options"
        '
        'chkDiallerEnableDisarmAll
        '
        Me.chkDiallerEnableDisarmAll.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerEnableDisarmAll.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDiallerEnableDisarmAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDiallerEnableDisarmAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDiallerEnableDisarmAll.Location = New System.Drawing.Point(10, 160)
        Me.chkDiallerEnableDisarmAll.Name = "chkDiallerEnableDisarmAll"
        Me.chkDiallerEnableDisarmAll.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDiallerEnableDisarmAll.Size = New System.Drawing.Size(208, 16)
        Me.chkDiallerEnableDisarmAll.TabIndex = 55
        Me.chkDiallerEnableDisarmAll.Text = "P58E8E: Enable Disarm All"
        Me.chkDiallerEnableDisarmAll.UseVisualStyleBackColor = False
        '
        'chkDiallerEnableAux1Aux2
        '
        Me.chkDiallerEnableAux1Aux2.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerEnableAux1Aux2.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDiallerEnableAux1Aux2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDiallerEnableAux1Aux2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDiallerEnableAux1Aux2.Location = New System.Drawing.Point(10, 140)
        Me.chkDiallerEnableAux1Aux2.Name = "chkDiallerEnableAux1Aux2"
        Me.chkDiallerEnableAux1Aux2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDiallerEnableAux1Aux2.Size = New System.Drawing.Size(208, 16)
        Me.chkDiallerEnableAux1Aux2.TabIndex = 54
        Me.chkDiallerEnableAux1Aux2.Text = "P58E7E: Enable Aux 1 and  Aux 2"
        Me.chkDiallerEnableAux1Aux2.UseVisualStyleBackColor = False
        '
        'chkDiallerEnableArea3Arming
        '
        Me.chkDiallerEnableArea3Arming.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerEnableArea3Arming.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDiallerEnableArea3Arming.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDiallerEnableArea3Arming.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDiallerEnableArea3Arming.Location = New System.Drawing.Point(10, 120)
        Me.chkDiallerEnableArea3Arming.Name = "chkDiallerEnableArea3Arming"
        Me.chkDiallerEnableArea3Arming.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDiallerEnableArea3Arming.Size = New System.Drawing.Size(208, 16)
        Me.chkDiallerEnableArea3Arming.TabIndex = 53
        Me.chkDiallerEnableArea3Arming.Text = "P58E6E: Enable Area 3 Arming"
        Me.chkDiallerEnableArea3Arming.UseVisualStyleBackColor = False
        '
        'chkDiallerEnableArea2Arming
        '
        Me.chkDiallerEnableArea2Arming.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerEnableArea2Arming.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDiallerEnableArea2Arming.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDiallerEnableArea2Arming.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDiallerEnableArea2Arming.Location = New System.Drawing.Point(10, 100)
        Me.chkDiallerEnableArea2Arming.Name = "chkDiallerEnableArea2Arming"
        Me.chkDiallerEnableArea2Arming.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDiallerEnableArea2Arming.Size = New System.Drawing.Size(208, 16)
        Me.chkDiallerEnableArea2Arming.TabIndex = 52
        Me.chkDiallerEnableArea2Arming.Text = "P58E5E: Enable Area 2 Arming"
        Me.chkDiallerEnableArea2Arming.UseVisualStyleBackColor = False
        '
        'chkDiallerEnableArea1Arming
        '
        Me.chkDiallerEnableArea1Arming.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerEnableArea1Arming.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDiallerEnableArea1Arming.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDiallerEnableArea1Arming.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDiallerEnableArea1Arming.Location = New System.Drawing.Point(10, 80)
        Me.chkDiallerEnableArea1Arming.Name = "chkDiallerEnableArea1Arming"
        Me.chkDiallerEnableArea1Arming.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDiallerEnableArea1Arming.Size = New System.Drawing.Size(208, 16)
        Me.chkDiallerEnableArea1Arming.TabIndex = 51
        Me.chkDiallerEnableArea1Arming.Text = "P58E4E: Enable Area 1 Arming"
        Me.chkDiallerEnableArea1Arming.UseVisualStyleBackColor = False
        '
        'chkDiallerEnableAdminAreaArming
        '
        Me.chkDiallerEnableAdminAreaArming.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerEnableAdminAreaArming.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDiallerEnableAdminAreaArming.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDiallerEnableAdminAreaArming.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDiallerEnableAdminAreaArming.Location = New System.Drawing.Point(10, 60)
        Me.chkDiallerEnableAdminAreaArming.Name = "chkDiallerEnableAdminAreaArming"
        Me.chkDiallerEnableAdminAreaArming.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDiallerEnableAdminAreaArming.Size = New System.Drawing.Size(208, 16)
        Me.chkDiallerEnableAdminAreaArming.TabIndex = 50
        Me.chkDiallerEnableAdminAreaArming.Text = "P58E3E: Enable Admin Area Arming"
        Me.chkDiallerEnableAdminAreaArming.UseVisualStyleBackColor = False
        '
        'chkDiallerEnableUploadDownload
        '
        Me.chkDiallerEnableUploadDownload.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerEnableUploadDownload.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDiallerEnableUploadDownload.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDiallerEnableUploadDownload.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDiallerEnableUploadDownload.Location = New System.Drawing.Point(10, 40)
        Me.chkDiallerEnableUploadDownload.Name = "chkDiallerEnableUploadDownload"
        Me.chkDiallerEnableUploadDownload.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDiallerEnableUploadDownload.Size = New System.Drawing.Size(208, 16)
        Me.chkDiallerEnableUploadDownload.TabIndex = 49
        Me.chkDiallerEnableUploadDownload.Text = "P58E2E: Enable Upload/Download"
        Me.chkDiallerEnableUploadDownload.UseVisualStyleBackColor = False
        '
        'chkDiallerEnableCallBack
        '
        Me.chkDiallerEnableCallBack.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiallerEnableCallBack.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDiallerEnableCallBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDiallerEnableCallBack.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDiallerEnableCallBack.Location = New System.Drawing.Point(10, 20)
        Me.chkDiallerEnableCallBack.Name = "chkDiallerEnableCallBack"
        Me.chkDiallerEnableCallBack.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDiallerEnableCallBack.Size = New System.Drawing.Size(208, 16)
        Me.chkDiallerEnableCallBack.TabIndex = 48
        Me.chkDiallerEnableCallBack.Text = "P58E1E: Enable Call Back U/Dload"
        Me.chkDiallerEnableCallBack.UseVisualStyleBackColor = False
        '
        'lblDiallerPhone2
        '
        Me.lblDiallerPhone2.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerPhone2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDiallerPhone2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiallerPhone2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDiallerPhone2.Location = New System.Drawing.Point(24, 96)
        Me.lblDiallerPhone2.Name = "lblDiallerPhone2"
        Me.lblDiallerPhone2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDiallerPhone2.Size = New System.Drawing.Size(185, 20)
        Me.lblDiallerPhone2.TabIndex = 162
        Me.lblDiallerPhone2.Text = "P52E: Secondary Number"
        Me.lblDiallerPhone2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDiallerAlarmRestoreReport
        '
        Me.lblDiallerAlarmRestoreReport.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiallerAlarmRestoreReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDiallerAlarmRestoreReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiallerAlarmRestoreReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDiallerAlarmRestoreReport.Location = New System.Drawing.Point(24, 358)
        Me.lblDiallerAlarmRestoreReport.Name = "lblDiallerAlarmRestoreReport"
        Me.lblDiallerAlarmRestoreReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDiallerAlarmRestoreReport.Size = New System.Drawing.Size(160, 20)
        Me.lblDiallerAlarmRestoreReport.TabIndex = 172
        Me.lblDiallerAlarmRestoreReport.Text = "P66E: Restore"
        Me.lblDiallerAlarmRestoreReport.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pageD24Dialler
        '
        Me.AutoScroll = True
        Me.Controls.Add(Me.txtDiallerPhone1)
        Me.Controls.Add(Me.txtDiallerFirstTestCallTime)
        Me.Controls.Add(Me.chkDiallerAlarmMultipleReport)
        Me.Controls.Add(Me.btnDiallerDefault)
        Me.Controls.Add(Me.cboDiallerAlarmRestoreReport)
        Me.Controls.Add(Me.lblDiallerNumberOfRings)
        Me.Controls.Add(Me.lblDiallerOpenCloseReport)
        Me.Controls.Add(Me.lblDiallerDialType)
        Me.Controls.Add(Me.txtDiallerCodeAdministrator)
        Me.Controls.Add(Me.txtDiallerCodeArea1)
        Me.Controls.Add(Me.txtDiallerClosePhoneNumber)
        Me.Controls.Add(Me.txtDiallerCodeArea2)
        Me.Controls.Add(Me.txtDiallerCodeArea3)
        Me.Controls.Add(Me.cboDiallerReportingFormat)
        Me.Controls.Add(Me.FraAbortZones)
        Me.Controls.Add(Me.lblDiallerPhone3)
        Me.Controls.Add(Me.chkDiallerReportProgAccess)
        Me.Controls.Add(Me.lblDiallerCodeArea3)
        Me.Controls.Add(Me.lblDiallerPhoneNumberOptions)
        Me.Controls.Add(Me.lblDiallerClosePhoneNumber)
        Me.Controls.Add(Me.lblDiallerTestCallTime)
        Me.Controls.Add(Me.lblDiallerAlarmMainsFailDelay)
        Me.Controls.Add(Me.lblDiallerAlarmAbortDelay)
        Me.Controls.Add(Me.lblDiallerFirstTestCallTime)
        Me.Controls.Add(Me.lblDiallerCodeArea2)
        Me.Controls.Add(Me.txtDiallerPhone2)
        Me.Controls.Add(Me.txtDiallerPhone3)
        Me.Controls.Add(Me.txtDiallerNumberOfRings)
        Me.Controls.Add(Me.txtDiallerAlarmMainsFailDelay)
        Me.Controls.Add(Me.txtDiallerAlarmAbortDelay)
        Me.Controls.Add(Me.txtDiallerTestCallTime)
        Me.Controls.Add(Me.txtDiallerOpenPhoneNumber)
        Me.Controls.Add(Me.cboDiallerDialType)
        Me.Controls.Add(Me.cboDiallerPhoneNumberOptions)
        Me.Controls.Add(Me.cboDiallerOpenCloseReport)
        Me.Controls.Add(Me.lblDiallerCodeArea1)
        Me.Controls.Add(Me.chkDiallerEnableEasyCall)
        Me.Controls.Add(Me.lblDiallerPhone1)
        Me.Controls.Add(Me.lblDiallerReportingFormat)
        Me.Controls.Add(Me.lblDiallerOpenPhoneNumber)
        Me.Controls.Add(Me.lblDiallerCodeAdministrator)
        Me.Controls.Add(Me.faRemoteOptions)
        Me.Controls.Add(Me.lblDiallerPhone2)
        Me.Controls.Add(Me.lblDiallerAlarmRestoreReport)
        Me.Name = "pageD24Dialler"
        Me.Size = New System.Drawing.Size(800, 600)
        Me.FraAbortZones.ResumeLayout(False)
        Me.faRemoteOptions.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
