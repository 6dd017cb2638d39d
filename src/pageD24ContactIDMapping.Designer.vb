Partial Class pageD24ContactIDMapping
#Region "Windows Form Designer generated code "
    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponent()
        Me.fraZones = New System.Windows.Forms.GroupBox()
        Me.cboZone1 = New System.Windows.Forms.ComboBox()
        Me.cboZone2 = New System.Windows.Forms.ComboBox()
        Me.cboZone3 = New System.Windows.Forms.ComboBox()
        Me.cboZone4 = New System.Windows.Forms.ComboBox()
        Me.cboZone5 = New System.Windows.Forms.ComboBox()
        Me.cboZone6 = New System.Windows.Forms.ComboBox()
        Me.cboZone7 = New System.Windows.Forms.ComboBox()
        Me.cboZone8 = New System.Windows.Forms.ComboBox()
        Me.cboZone9 = New System.Windows.Forms.ComboBox()
        Me.cboZone10 = New System.Windows.Forms.ComboBox()
        Me.cboZone11 = New System.Windows.Forms.ComboBox()
        Me.cboZone12 = New System.Windows.Forms.ComboBox()
        Me.cboZone13 = New System.Windows.Forms.ComboBox()
        Me.cboZone14 = New System.Windows.Forms.ComboBox()
        Me.cboZone15 = New System.Windows.Forms.ComboBox()
        Me.cboZone16 = New System.Windows.Forms.ComboBox()
        Me.cboZone17 = New System.Windows.Forms.ComboBox()
        Me.cboZone18 = New System.Windows.Forms.ComboBox()
        Me.cboZone19 = New System.Windows.Forms.ComboBox()
        Me.cboZone20 = New System.Windows.Forms.ComboBox()
        Me.cboZone21 = New System.Windows.Forms.ComboBox()
        Me.cboZone22 = New System.Windows.Forms.ComboBox()
        Me.cboZone23 = New System.Windows.Forms.ComboBox()
        Me.cboZone24 = New System.Windows.Forms.ComboBox()
        Me.lblContactIDZone1 = New System.Windows.Forms.Label()
        Me.lblContactIDZone2 = New System.Windows.Forms.Label()
        Me.lblContactIDZone3 = New System.Windows.Forms.Label()
        Me.lblContactIDZone4 = New System.Windows.Forms.Label()
        Me.lblContactIDZone5 = New System.Windows.Forms.Label()
        Me.lblContactIDZone6 = New System.Windows.Forms.Label()
        Me.lblContactIDZone7 = New System.Windows.Forms.Label()
        Me.lblContactIDZone8 = New System.Windows.Forms.Label()
        Me.lblContactIDZone9 = New System.Windows.Forms.Label()
        Me.lblContactIDZone10 = New System.Windows.Forms.Label()
        Me.lblContactIDZone11 = New System.Windows.Forms.Label()
        Me.lblContactIDZone12 = New System.Windows.Forms.Label()
        Me.lblContactIDZone13 = New System.Windows.Forms.Label()
        Me.lblContactIDZone14 = New System.Windows.Forms.Label()
        Me.lblContactIDZone15 = New System.Windows.Forms.Label()
        Me.lblContactIDZone16 = New System.Windows.Forms.Label()
        Me.lblContactIDZone17 = New System.Windows.Forms.Label()
        Me.lblContactIDZone18 = New System.Windows.Forms.Label()
        Me.lblContactIDZone19 = New System.Windows.Forms.Label()
        Me.lblContactIDZone20 = New System.Windows.Forms.Label()
        Me.lblContactIDZone21 = New System.Windows.Forms.Label()
        Me.lblContactIDZone22 = New System.Windows.Forms.Label()
        Me.lblContactIDZone23 = New System.Windows.Forms.Label()
        Me.lblContactIDZone24 = New System.Windows.Forms.Label()
        Me.fraTamper = New System.Windows.Forms.GroupBox()
        Me.lblContactIDTamperPanel = New System.Windows.Forms.Label()
        Me.lblContactIDTamperRadio = New System.Windows.Forms.Label()
        Me.lblContactIDTamperZone = New System.Windows.Forms.Label()
        Me.lblContactIDTamperExternal = New System.Windows.Forms.Label()
        Me.cboTamperExternal = New System.Windows.Forms.ComboBox()
        Me.cboTamperPanel = New System.Windows.Forms.ComboBox()
        Me.cboTamperRadio = New System.Windows.Forms.ComboBox()
        Me.cboTamperZone = New System.Windows.Forms.ComboBox()
        Me.fraPower = New System.Windows.Forms.GroupBox()
        Me.lblContactIDPowerMainsFail = New System.Windows.Forms.Label()
        Me.lblContactIDPowerRadioDeviceLowBattery = New System.Windows.Forms.Label()
        Me.lblContactIDPowerDCSupplyFail = New System.Windows.Forms.Label()
        Me.lblContactIDPowerZoneSupplyFail = New System.Windows.Forms.Label()
        Me.lblContactIDPowerBatteryFail = New System.Windows.Forms.Label()
        Me.lblContactIDPowerRadioKeyLowBattery = New System.Windows.Forms.Label()
        Me.cboPowerMainsFail = New System.Windows.Forms.ComboBox()
        Me.cboPowerRadioDeviceLowBattery = New System.Windows.Forms.ComboBox()
        Me.cboPowerZoneSupplyFail = New System.Windows.Forms.ComboBox()
        Me.cboPowerRadioKeyLowBattery = New System.Windows.Forms.ComboBox()
        Me.cboPowerDCSupplyFail = New System.Windows.Forms.ComboBox()
        Me.cboPowerBatteryFail = New System.Windows.Forms.ComboBox()
        Me.fraSystem = New System.Windows.Forms.GroupBox()
        Me.lblContactIDSystemDuressAlarm = New System.Windows.Forms.Label()
        Me.lblContactIDSystemBusFail = New System.Windows.Forms.Label()
        Me.lblContactIDSystemLineFail = New System.Windows.Forms.Label()
        Me.lblContactIDSystemPanicAlarm = New System.Windows.Forms.Label()
        Me.lblContactIDSystemAccessCodeAlarm = New System.Windows.Forms.Label()
        Me.cboSystemKeyswitch = New System.Windows.Forms.ComboBox()
        Me.lblContactIDSystemKeyswitch = New System.Windows.Forms.Label()
        Me.lblContactIDSystemPanelFault = New System.Windows.Forms.Label()
        Me.lblContactIDSystemMedicalAlarm = New System.Windows.Forms.Label()
        Me.lblContactIDSystemSupervisionFail = New System.Windows.Forms.Label()
        Me.lblContactIDSystemRadioAux = New System.Windows.Forms.Label()
        Me.cboSystemDuressAlarm = New System.Windows.Forms.ComboBox()
        Me.cboSystemPanicAlarm = New System.Windows.Forms.ComboBox()
        Me.cboSystemMedicalAlarm = New System.Windows.Forms.ComboBox()
        Me.cboSystemAccessCodeAlarm = New System.Windows.Forms.ComboBox()
        Me.cboSystemSupervisionFail = New System.Windows.Forms.ComboBox()
        Me.cboSystemRadioAux = New System.Windows.Forms.ComboBox()
        Me.cboSystemLineFail = New System.Windows.Forms.ComboBox()
        Me.cboSystemPanelFault = New System.Windows.Forms.ComboBox()
        Me.cboSystemBusFail = New System.Windows.Forms.ComboBox()
        Me.fraZones.SuspendLayout()
        Me.fraTamper.SuspendLayout()
        Me.fraPower.SuspendLayout()
        Me.fraSystem.SuspendLayout()
        Me.SuspendLayout()
        '
        'fraZones
        '
        Me.fraZones.Controls.Add(Me.cboZone1)
        Me.fraZones.Controls.Add(Me.cboZone2)
        Me.fraZones.Controls.Add(Me.cboZone3)
        Me.fraZones.Controls.Add(Me.cboZone4)
        Me.fraZones.Controls.Add(Me.cboZone5)
        Me.fraZones.Controls.Add(Me.cboZone6)
        Me.fraZones.Controls.Add(Me.cboZone7)
        Me.fraZones.Controls.Add(Me.cboZone8)
        Me.fraZones.Controls.Add(Me.cboZone9)
        Me.fraZones.Controls.Add(Me.cboZone10)
        Me.fraZones.Controls.Add(Me.cboZone11)
        Me.fraZones.Controls.Add(Me.cboZone12)
        Me.fraZones.Controls.Add(Me.cboZone13)
        Me.fraZones.Controls.Add(Me.cboZone14)
        Me.fraZones.Controls.Add(Me.cboZone15)
        Me.fraZones.Controls.Add(Me.cboZone16)
        Me.fraZones.Controls.Add(Me.cboZone17)
        Me.fraZones.Controls.Add(Me.cboZone18)
        Me.fraZones.Controls.Add(Me.cboZone19)
        Me.fraZones.Controls.Add(Me.cboZone20)
        Me.fraZones.Controls.Add(Me.cboZone21)
        Me.fraZones.Controls.Add(Me.cboZone22)
        Me.fraZones.Controls.Add(Me.cboZone23)
        Me.fraZones.Controls.Add(Me.cboZone24)
        Me.fraZones.Controls.Add(Me.lblContactIDZone1)
        Me.fraZones.Controls.Add(Me.lblContactIDZone2)
        Me.fraZones.Controls.Add(Me.lblContactIDZone3)
        Me.fraZones.Controls.Add(Me.lblContactIDZone4)
        Me.fraZones.Controls.Add(Me.lblContactIDZone5)
        Me.fraZones.Controls.Add(Me.lblContactIDZone6)
        Me.fraZones.Controls.Add(Me.lblContactIDZone7)
        Me.fraZones.Controls.Add(Me.lblContactIDZone8)
        Me.fraZones.Controls.Add(Me.lblContactIDZone9)
        Me.fraZones.Controls.Add(Me.lblContactIDZone10)
        Me.fraZones.Controls.Add(Me.lblContactIDZone11)
        Me.fraZones.Controls.Add(Me.lblContactIDZone12)
        Me.fraZones.Controls.Add(Me.lblContactIDZone13)
        Me.fraZones.Controls.Add(Me.lblContactIDZone14)
        Me.fraZones.Controls.Add(Me.lblContactIDZone15)
        Me.fraZones.Controls.Add(Me.lblContactIDZone16)
        Me.fraZones.Controls.Add(Me.lblContactIDZone17)
        Me.fraZones.Controls.Add(Me.lblContactIDZone18)
        Me.fraZones.Controls.Add(Me.lblContactIDZone19)
        Me.fraZones.Controls.Add(Me.lblContactIDZone20)
        Me.fraZones.Controls.Add(Me.lblContactIDZone21)
        Me.fraZones.Controls.Add(Me.lblContactIDZone22)
        Me.fraZones.Controls.Add(Me.lblContactIDZone23)
        Me.fraZones.Controls.Add(Me.lblContactIDZone24)
        Me.fraZones.Location = New System.Drawing.Point(16, 16)
        Me.fraZones.Name = "fraZones"
        Me.fraZones.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraZones.Size = New System.Drawing.Size(744, 128)
        Me.fraZones.TabIndex = 56
        Me.fraZones.TabStop = False
        Me.fraZones.Text = "P61E: Zones Channel Mapping"
        '
        'cboZone1
        '
        Me.cboZone1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboZone1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboZone1.DropDownWidth = 200
        Me.cboZone1.Location = New System.Drawing.Point(40, 24)
        Me.cboZone1.MaxDropDownItems = 20
        Me.cboZone1.MaxLength = 3
        Me.cboZone1.Name = "cboZone1"
        Me.cboZone1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboZone1.Size = New System.Drawing.Size(42, 21)
        Me.cboZone1.TabIndex = 0
        '
        'cboZone2
        '
        Me.cboZone2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboZone2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboZone2.DropDownWidth = 200
        Me.cboZone2.Location = New System.Drawing.Point(120, 24)
        Me.cboZone2.MaxDropDownItems = 20
        Me.cboZone2.MaxLength = 3
        Me.cboZone2.Name = "cboZone2"
        Me.cboZone2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboZone2.Size = New System.Drawing.Size(42, 21)
        Me.cboZone2.TabIndex = 1
        '
        'cboZone3
        '
        Me.cboZone3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboZone3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboZone3.DropDownWidth = 200
        Me.cboZone3.Location = New System.Drawing.Point(200, 24)
        Me.cboZone3.MaxDropDownItems = 20
        Me.cboZone3.MaxLength = 3
        Me.cboZone3.Name = "cboZone3"
        Me.cboZone3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboZone3.Size = New System.Drawing.Size(42, 21)
        Me.cboZone3.TabIndex = 2
        '
        'cboZone4
        '
        Me.cboZone4.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboZone4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboZone4.DropDownWidth = 200
        Me.cboZone4.Location = New System.Drawing.Point(280, 24)
        Me.cboZone4.MaxDropDownItems = 20
        Me.cboZone4.MaxLength = 3
        Me.cboZone4.Name = "cboZone4"
        Me.cboZone4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboZone4.Size = New System.Drawing.Size(42, 21)
        Me.cboZone4.TabIndex = 3
        '
        'cboZone5
        '
        Me.cboZone5.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboZone5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboZone5.DropDownWidth = 200
        Me.cboZone5.Location = New System.Drawing.Point(360, 24)
        Me.cboZone5.MaxDropDownItems = 20
        Me.cboZone5.MaxLength = 3
        Me.cboZone5.Name = "cboZone5"
        Me.cboZone5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboZone5.Size = New System.Drawing.Size(42, 21)
        Me.cboZone5.TabIndex = 4
        '
        'cboZone6
        '
        Me.cboZone6.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboZone6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboZone6.DropDownWidth = 200
        Me.cboZone6.Location = New System.Drawing.Point(440, 24)
        Me.cboZone6.MaxDropDownItems = 20
        Me.cboZone6.MaxLength = 3
        Me.cboZone6.Name = "cboZone6"
        Me.cboZone6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboZone6.Size = New System.Drawing.Size(42, 21)
        Me.cboZone6.TabIndex = 5
        '
        'cboZone7
        '
        Me.cboZone7.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboZone7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboZone7.DropDownWidth = 200
        Me.cboZone7.Location = New System.Drawing.Point(520, 24)
        Me.cboZone7.MaxDropDownItems = 20
        Me.cboZone7.MaxLength = 3
        Me.cboZone7.Name = "cboZone7"
        Me.cboZone7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboZone7.Size = New System.Drawing.Size(42, 21)
        Me.cboZone7.TabIndex = 6
        '
        'cboZone8
        '
        Me.cboZone8.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboZone8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboZone8.DropDownWidth = 200
        Me.cboZone8.Location = New System.Drawing.Point(600, 24)
        Me.cboZone8.MaxDropDownItems = 20
        Me.cboZone8.MaxLength = 3
        Me.cboZone8.Name = "cboZone8"
        Me.cboZone8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboZone8.Size = New System.Drawing.Size(42, 21)
        Me.cboZone8.TabIndex = 7
        '
        'cboZone9
        '
        Me.cboZone9.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboZone9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboZone9.DropDownWidth = 200
        Me.cboZone9.Location = New System.Drawing.Point(40, 56)
        Me.cboZone9.MaxDropDownItems = 20
        Me.cboZone9.MaxLength = 3
        Me.cboZone9.Name = "cboZone9"
        Me.cboZone9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboZone9.Size = New System.Drawing.Size(42, 21)
        Me.cboZone9.TabIndex = 8
        '
        'cboZone10
        '
        Me.cboZone10.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboZone10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboZone10.DropDownWidth = 200
        Me.cboZone10.Location = New System.Drawing.Point(120, 56)
        Me.cboZone10.MaxDropDownItems = 20
        Me.cboZone10.MaxLength = 3
        Me.cboZone10.Name = "cboZone10"
        Me.cboZone10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboZone10.Size = New System.Drawing.Size(42, 21)
        Me.cboZone10.TabIndex = 9
        '
        'cboZone11
        '
        Me.cboZone11.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboZone11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboZone11.DropDownWidth = 200
        Me.cboZone11.Location = New System.Drawing.Point(200, 56)
        Me.cboZone11.MaxDropDownItems = 20
        Me.cboZone11.MaxLength = 3
        Me.cboZone11.Name = "cboZone11"
        Me.cboZone11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboZone11.Size = New System.Drawing.Size(42, 21)
        Me.cboZone11.TabIndex = 10
        '
        'cboZone12
        '
        Me.cboZone12.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboZone12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboZone12.DropDownWidth = 200
        Me.cboZone12.Location = New System.Drawing.Point(280, 56)
        Me.cboZone12.MaxDropDownItems = 20
        Me.cboZone12.MaxLength = 3
        Me.cboZone12.Name = "cboZone12"
        Me.cboZone12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboZone12.Size = New System.Drawing.Size(42, 21)
        Me.cboZone12.TabIndex = 11
        '
        'cboZone13
        '
        Me.cboZone13.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboZone13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboZone13.DropDownWidth = 200
        Me.cboZone13.Location = New System.Drawing.Point(360, 56)
        Me.cboZone13.MaxDropDownItems = 20
        Me.cboZone13.MaxLength = 3
        Me.cboZone13.Name = "cboZone13"
        Me.cboZone13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboZone13.Size = New System.Drawing.Size(42, 21)
        Me.cboZone13.TabIndex = 12
        '
        'cboZone14
        '
        Me.cboZone14.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboZone14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboZone14.DropDownWidth = 200
        Me.cboZone14.Location = New System.Drawing.Point(440, 56)
        Me.cboZone14.MaxDropDownItems = 20
        Me.cboZone14.MaxLength = 3
        Me.cboZone14.Name = "cboZone14"
        Me.cboZone14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboZone14.Size = New System.Drawing.Size(42, 21)
        Me.cboZone14.TabIndex = 13
        '
        'cboZone15
        '
        Me.cboZone15.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboZone15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboZone15.DropDownWidth = 200
        Me.cboZone15.Location = New System.Drawing.Point(520, 56)
        Me.cboZone15.MaxDropDownItems = 20
        Me.cboZone15.MaxLength = 3
        Me.cboZone15.Name = "cboZone15"
        Me.cboZone15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboZone15.Size = New System.Drawing.Size(42, 21)
        Me.cboZone15.TabIndex = 14
        '
        'cboZone16
        '
        Me.cboZone16.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboZone16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboZone16.DropDownWidth = 200
        Me.cboZone16.Location = New System.Drawing.Point(600, 56)
        Me.cboZone16.MaxDropDownItems = 20
        Me.cboZone16.MaxLength = 3
        Me.cboZone16.Name = "cboZone16"
        Me.cboZone16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboZone16.Size = New System.Drawing.Size(42, 21)
        Me.cboZone16.TabIndex = 15
        '
        'cboZone17
        '
        Me.cboZone17.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboZone17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboZone17.DropDownWidth = 200
        Me.cboZone17.Location = New System.Drawing.Point(40, 88)
        Me.cboZone17.MaxDropDownItems = 20
        Me.cboZone17.MaxLength = 3
        Me.cboZone17.Name = "cboZone17"
        Me.cboZone17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboZone17.Size = New System.Drawing.Size(42, 21)
        Me.cboZone17.TabIndex = 16
        '
        'cboZone18
        '
        Me.cboZone18.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboZone18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboZone18.DropDownWidth = 200
        Me.cboZone18.Location = New System.Drawing.Point(120, 88)
        Me.cboZone18.MaxDropDownItems = 20
        Me.cboZone18.MaxLength = 3
        Me.cboZone18.Name = "cboZone18"
        Me.cboZone18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboZone18.Size = New System.Drawing.Size(42, 21)
        Me.cboZone18.TabIndex = 17
        '
        'cboZone19
        '
        Me.cboZone19.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboZone19.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboZone19.DropDownWidth = 200
        Me.cboZone19.Location = New System.Drawing.Point(200, 88)
        Me.cboZone19.MaxDropDownItems = 20
        Me.cboZone19.MaxLength = 3
        Me.cboZone19.Name = "cboZone19"
        Me.cboZone19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboZone19.Size = New System.Drawing.Size(42, 21)
        Me.cboZone19.TabIndex = 18
        '
        'cboZone20
        '
        Me.cboZone20.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboZone20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboZone20.DropDownWidth = 200
        Me.cboZone20.Location = New System.Drawing.Point(280, 88)
        Me.cboZone20.MaxDropDownItems = 20
        Me.cboZone20.MaxLength = 3
        Me.cboZone20.Name = "cboZone20"
        Me.cboZone20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboZone20.Size = New System.Drawing.Size(42, 21)
        Me.cboZone20.TabIndex = 19
        '
        'cboZone21
        '
        Me.cboZone21.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboZone21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboZone21.DropDownWidth = 200
        Me.cboZone21.Location = New System.Drawing.Point(360, 88)
        Me.cboZone21.MaxDropDownItems = 20
        Me.cboZone21.MaxLength = 3
        Me.cboZone21.Name = "cboZone21"
        Me.cboZone21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboZone21.Size = New System.Drawing.Size(42, 21)
        Me.cboZone21.TabIndex = 20
        '
        'cboZone22
        '
        Me.cboZone22.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboZone22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboZone22.DropDownWidth = 200
        Me.cboZone22.Location = New System.Drawing.Point(440, 88)
        Me.cboZone22.MaxDropDownItems = 20
        Me.cboZone22.MaxLength = 3
        Me.cboZone22.Name = "cboZone22"
        Me.cboZone22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboZone22.Size = New System.Drawing.Size(42, 21)
        Me.cboZone22.TabIndex = 21
        '
        'cboZone23
        '
        Me.cboZone23.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboZone23.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboZone23.DropDownWidth = 200
        Me.cboZone23.Location = New System.Drawing.Point(520, 88)
        Me.cboZone23.MaxDropDownItems = 20
        Me.cboZone23.MaxLength = 3
        Me.cboZone23.Name = "cboZone23"
        Me.cboZone23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboZone23.Size = New System.Drawing.Size(42, 21)
        Me.cboZone23.TabIndex = 22
        '
        'cboZone24
        '
        Me.cboZone24.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboZone24.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboZone24.DropDownWidth = 200
        Me.cboZone24.Location = New System.Drawing.Point(600, 88)
        Me.cboZone24.MaxDropDownItems = 20
        Me.cboZone24.MaxLength = 3
        Me.cboZone24.Name = "cboZone24"
        Me.cboZone24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboZone24.Size = New System.Drawing.Size(42, 21)
        Me.cboZone24.TabIndex = 23
        '
        'lblContactIDZone1
        '
        Me.lblContactIDZone1.BackColor = System.Drawing.SystemColors.Control
        Me.lblContactIDZone1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblContactIDZone1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactIDZone1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactIDZone1.Location = New System.Drawing.Point(16, 25)
        Me.lblContactIDZone1.Name = "lblContactIDZone1"
        Me.lblContactIDZone1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblContactIDZone1.Size = New System.Drawing.Size(20, 20)
        Me.lblContactIDZone1.TabIndex = 48
        Me.lblContactIDZone1.Text = "1"
        Me.lblContactIDZone1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblContactIDZone2
        '
        Me.lblContactIDZone2.BackColor = System.Drawing.SystemColors.Control
        Me.lblContactIDZone2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblContactIDZone2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactIDZone2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactIDZone2.Location = New System.Drawing.Point(96, 25)
        Me.lblContactIDZone2.Name = "lblContactIDZone2"
        Me.lblContactIDZone2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblContactIDZone2.Size = New System.Drawing.Size(20, 20)
        Me.lblContactIDZone2.TabIndex = 49
        Me.lblContactIDZone2.Text = "2"
        Me.lblContactIDZone2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblContactIDZone3
        '
        Me.lblContactIDZone3.BackColor = System.Drawing.SystemColors.Control
        Me.lblContactIDZone3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblContactIDZone3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactIDZone3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactIDZone3.Location = New System.Drawing.Point(176, 25)
        Me.lblContactIDZone3.Name = "lblContactIDZone3"
        Me.lblContactIDZone3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblContactIDZone3.Size = New System.Drawing.Size(20, 20)
        Me.lblContactIDZone3.TabIndex = 50
        Me.lblContactIDZone3.Text = "3"
        Me.lblContactIDZone3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblContactIDZone4
        '
        Me.lblContactIDZone4.BackColor = System.Drawing.SystemColors.Control
        Me.lblContactIDZone4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblContactIDZone4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactIDZone4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactIDZone4.Location = New System.Drawing.Point(256, 25)
        Me.lblContactIDZone4.Name = "lblContactIDZone4"
        Me.lblContactIDZone4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblContactIDZone4.Size = New System.Drawing.Size(20, 20)
        Me.lblContactIDZone4.TabIndex = 51
        Me.lblContactIDZone4.Text = "4"
        Me.lblContactIDZone4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblContactIDZone5
        '
        Me.lblContactIDZone5.BackColor = System.Drawing.SystemColors.Control
        Me.lblContactIDZone5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblContactIDZone5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactIDZone5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactIDZone5.Location = New System.Drawing.Point(336, 25)
        Me.lblContactIDZone5.Name = "lblContactIDZone5"
        Me.lblContactIDZone5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblContactIDZone5.Size = New System.Drawing.Size(20, 20)
        Me.lblContactIDZone5.TabIndex = 52
        Me.lblContactIDZone5.Text = "5"
        Me.lblContactIDZone5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblContactIDZone6
        '
        Me.lblContactIDZone6.BackColor = System.Drawing.SystemColors.Control
        Me.lblContactIDZone6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblContactIDZone6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactIDZone6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactIDZone6.Location = New System.Drawing.Point(416, 25)
        Me.lblContactIDZone6.Name = "lblContactIDZone6"
        Me.lblContactIDZone6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblContactIDZone6.Size = New System.Drawing.Size(20, 20)
        Me.lblContactIDZone6.TabIndex = 53
        Me.lblContactIDZone6.Text = "6"
        Me.lblContactIDZone6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblContactIDZone7
        '
        Me.lblContactIDZone7.BackColor = System.Drawing.SystemColors.Control
        Me.lblContactIDZone7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblContactIDZone7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactIDZone7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactIDZone7.Location = New System.Drawing.Point(496, 25)
        Me.lblContactIDZone7.Name = "lblContactIDZone7"
        Me.lblContactIDZone7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblContactIDZone7.Size = New System.Drawing.Size(20, 20)
        Me.lblContactIDZone7.TabIndex = 54
        Me.lblContactIDZone7.Text = "7"
        Me.lblContactIDZone7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblContactIDZone8
        '
        Me.lblContactIDZone8.BackColor = System.Drawing.SystemColors.Control
        Me.lblContactIDZone8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblContactIDZone8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactIDZone8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactIDZone8.Location = New System.Drawing.Point(576, 25)
        Me.lblContactIDZone8.Name = "lblContactIDZone8"
        Me.lblContactIDZone8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblContactIDZone8.Size = New System.Drawing.Size(20, 20)
        Me.lblContactIDZone8.TabIndex = 55
        Me.lblContactIDZone8.Text = "8"
        Me.lblContactIDZone8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblContactIDZone9
        '
        Me.lblContactIDZone9.BackColor = System.Drawing.SystemColors.Control
        Me.lblContactIDZone9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblContactIDZone9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactIDZone9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactIDZone9.Location = New System.Drawing.Point(16, 57)
        Me.lblContactIDZone9.Name = "lblContactIDZone9"
        Me.lblContactIDZone9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblContactIDZone9.Size = New System.Drawing.Size(20, 20)
        Me.lblContactIDZone9.TabIndex = 56
        Me.lblContactIDZone9.Text = "9"
        Me.lblContactIDZone9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblContactIDZone10
        '
        Me.lblContactIDZone10.BackColor = System.Drawing.SystemColors.Control
        Me.lblContactIDZone10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblContactIDZone10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactIDZone10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactIDZone10.Location = New System.Drawing.Point(96, 57)
        Me.lblContactIDZone10.Name = "lblContactIDZone10"
        Me.lblContactIDZone10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblContactIDZone10.Size = New System.Drawing.Size(20, 20)
        Me.lblContactIDZone10.TabIndex = 57
        Me.lblContactIDZone10.Text = "10"
        Me.lblContactIDZone10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblContactIDZone11
        '
        Me.lblContactIDZone11.BackColor = System.Drawing.SystemColors.Control
        Me.lblContactIDZone11.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblContactIDZone11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactIDZone11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactIDZone11.Location = New System.Drawing.Point(176, 57)
        Me.lblContactIDZone11.Name = "lblContactIDZone11"
        Me.lblContactIDZone11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblContactIDZone11.Size = New System.Drawing.Size(20, 20)
        Me.lblContactIDZone11.TabIndex = 58
        Me.lblContactIDZone11.Text = "11"
        Me.lblContactIDZone11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblContactIDZone12
        '
        Me.lblContactIDZone12.BackColor = System.Drawing.SystemColors.Control
        Me.lblContactIDZone12.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblContactIDZone12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactIDZone12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactIDZone12.Location = New System.Drawing.Point(256, 57)
        Me.lblContactIDZone12.Name = "lblContactIDZone12"
        Me.lblContactIDZone12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblContactIDZone12.Size = New System.Drawing.Size(20, 20)
        Me.lblContactIDZone12.TabIndex = 59
        Me.lblContactIDZone12.Text = "12"
        Me.lblContactIDZone12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblContactIDZone13
        '
        Me.lblContactIDZone13.BackColor = System.Drawing.SystemColors.Control
        Me.lblContactIDZone13.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblContactIDZone13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactIDZone13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactIDZone13.Location = New System.Drawing.Point(336, 57)
        Me.lblContactIDZone13.Name = "lblContactIDZone13"
        Me.lblContactIDZone13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblContactIDZone13.Size = New System.Drawing.Size(20, 20)
        Me.lblContactIDZone13.TabIndex = 60
        Me.lblContactIDZone13.Text = "13"
        Me.lblContactIDZone13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblContactIDZone14
        '
        Me.lblContactIDZone14.BackColor = System.Drawing.SystemColors.Control
        Me.lblContactIDZone14.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblContactIDZone14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactIDZone14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactIDZone14.Location = New System.Drawing.Point(416, 57)
        Me.lblContactIDZone14.Name = "lblContactIDZone14"
        Me.lblContactIDZone14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblContactIDZone14.Size = New System.Drawing.Size(20, 20)
        Me.lblContactIDZone14.TabIndex = 61
        Me.lblContactIDZone14.Text = "14"
        Me.lblContactIDZone14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblContactIDZone15
        '
        Me.lblContactIDZone15.BackColor = System.Drawing.SystemColors.Control
        Me.lblContactIDZone15.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblContactIDZone15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactIDZone15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactIDZone15.Location = New System.Drawing.Point(496, 57)
        Me.lblContactIDZone15.Name = "lblContactIDZone15"
        Me.lblContactIDZone15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblContactIDZone15.Size = New System.Drawing.Size(20, 20)
        Me.lblContactIDZone15.TabIndex = 62
        Me.lblContactIDZone15.Text = "15"
        Me.lblContactIDZone15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblContactIDZone16
        '
        Me.lblContactIDZone16.BackColor = System.Drawing.SystemColors.Control
        Me.lblContactIDZone16.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblContactIDZone16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactIDZone16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactIDZone16.Location = New System.Drawing.Point(576, 57)
        Me.lblContactIDZone16.Name = "lblContactIDZone16"
        Me.lblContactIDZone16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblContactIDZone16.Size = New System.Drawing.Size(20, 20)
        Me.lblContactIDZone16.TabIndex = 63
        Me.lblContactIDZone16.Text = "16"
        Me.lblContactIDZone16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblContactIDZone17
        '
        Me.lblContactIDZone17.BackColor = System.Drawing.SystemColors.Control
        Me.lblContactIDZone17.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblContactIDZone17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactIDZone17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactIDZone17.Location = New System.Drawing.Point(16, 89)
        Me.lblContactIDZone17.Name = "lblContactIDZone17"
        Me.lblContactIDZone17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblContactIDZone17.Size = New System.Drawing.Size(20, 20)
        Me.lblContactIDZone17.TabIndex = 64
        Me.lblContactIDZone17.Text = "17"
        Me.lblContactIDZone17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblContactIDZone18
        '
        Me.lblContactIDZone18.BackColor = System.Drawing.SystemColors.Control
        Me.lblContactIDZone18.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblContactIDZone18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactIDZone18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactIDZone18.Location = New System.Drawing.Point(96, 89)
        Me.lblContactIDZone18.Name = "lblContactIDZone18"
        Me.lblContactIDZone18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblContactIDZone18.Size = New System.Drawing.Size(20, 20)
        Me.lblContactIDZone18.TabIndex = 65
        Me.lblContactIDZone18.Text = "18"
        Me.lblContactIDZone18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblContactIDZone19
        '
        Me.lblContactIDZone19.BackColor = System.Drawing.SystemColors.Control
        Me.lblContactIDZone19.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblContactIDZone19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactIDZone19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactIDZone19.Location = New System.Drawing.Point(176, 89)
        Me.lblContactIDZone19.Name = "lblContactIDZone19"
        Me.lblContactIDZone19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblContactIDZone19.Size = New System.Drawing.Size(20, 20)
        Me.lblContactIDZone19.TabIndex = 66
        Me.lblContactIDZone19.Text = "19"
        Me.lblContactIDZone19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblContactIDZone20
        '
        Me.lblContactIDZone20.BackColor = System.Drawing.SystemColors.Control
        Me.lblContactIDZone20.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblContactIDZone20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactIDZone20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactIDZone20.Location = New System.Drawing.Point(256, 89)
        Me.lblContactIDZone20.Name = "lblContactIDZone20"
        Me.lblContactIDZone20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblContactIDZone20.Size = New System.Drawing.Size(20, 20)
        Me.lblContactIDZone20.TabIndex = 67
        Me.lblContactIDZone20.Text = "20"
        Me.lblContactIDZone20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblContactIDZone21
        '
        Me.lblContactIDZone21.BackColor = System.Drawing.SystemColors.Control
        Me.lblContactIDZone21.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblContactIDZone21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactIDZone21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactIDZone21.Location = New System.Drawing.Point(336, 89)
        Me.lblContactIDZone21.Name = "lblContactIDZone21"
        Me.lblContactIDZone21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblContactIDZone21.Size = New System.Drawing.Size(20, 20)
        Me.lblContactIDZone21.TabIndex = 68
        Me.lblContactIDZone21.Text = "21"
        Me.lblContactIDZone21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblContactIDZone22
        '
        Me.lblContactIDZone22.BackColor = System.Drawing.SystemColors.Control
        Me.lblContactIDZone22.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblContactIDZone22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactIDZone22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactIDZone22.Location = New System.Drawing.Point(416, 89)
        Me.lblContactIDZone22.Name = "lblContactIDZone22"
        Me.lblContactIDZone22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblContactIDZone22.Size = New System.Drawing.Size(20, 20)
        Me.lblContactIDZone22.TabIndex = 69
        Me.lblContactIDZone22.Text = "22"
        Me.lblContactIDZone22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblContactIDZone23
        '
        Me.lblContactIDZone23.BackColor = System.Drawing.SystemColors.Control
        Me.lblContactIDZone23.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblContactIDZone23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactIDZone23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactIDZone23.Location = New System.Drawing.Point(496, 89)
        Me.lblContactIDZone23.Name = "lblContactIDZone23"
        Me.lblContactIDZone23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblContactIDZone23.Size = New System.Drawing.Size(20, 20)
        Me.lblContactIDZone23.TabIndex = 70
        Me.lblContactIDZone23.Text = "23"
        Me.lblContactIDZone23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblContactIDZone24
        '
        Me.lblContactIDZone24.BackColor = System.Drawing.SystemColors.Control
        Me.lblContactIDZone24.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblContactIDZone24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactIDZone24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactIDZone24.Location = New System.Drawing.Point(576, 89)
        Me.lblContactIDZone24.Name = "lblContactIDZone24"
        Me.lblContactIDZone24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblContactIDZone24.Size = New System.Drawing.Size(20, 20)
        Me.lblContactIDZone24.TabIndex = 71
        Me.lblContactIDZone24.Text = "24"
        Me.lblContactIDZone24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'fraTamper
        '
        Me.fraTamper.Controls.Add(Me.lblContactIDTamperPanel)
        Me.fraTamper.Controls.Add(Me.lblContactIDTamperRadio)
        Me.fraTamper.Controls.Add(Me.lblContactIDTamperZone)
        Me.fraTamper.Controls.Add(Me.lblContactIDTamperExternal)
        Me.fraTamper.Controls.Add(Me.cboTamperExternal)
        Me.fraTamper.Controls.Add(Me.cboTamperPanel)
        Me.fraTamper.Controls.Add(Me.cboTamperRadio)
        Me.fraTamper.Controls.Add(Me.cboTamperZone)
        Me.fraTamper.Location = New System.Drawing.Point(16, 169)
        Me.fraTamper.Name = "fraTamper"
        Me.fraTamper.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraTamper.Size = New System.Drawing.Size(232, 272)
        Me.fraTamper.TabIndex = 57
        Me.fraTamper.TabStop = False
        Me.fraTamper.Text = "P62E: Tamper Alarms"
        '
        'lblContactIDTamperPanel
        '
        Me.lblContactIDTamperPanel.BackColor = System.Drawing.SystemColors.Control
        Me.lblContactIDTamperPanel.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblContactIDTamperPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactIDTamperPanel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactIDTamperPanel.Location = New System.Drawing.Point(8, 49)
        Me.lblContactIDTamperPanel.Name = "lblContactIDTamperPanel"
        Me.lblContactIDTamperPanel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblContactIDTamperPanel.Size = New System.Drawing.Size(172, 20)
        Me.lblContactIDTamperPanel.TabIndex = 75
        Me.lblContactIDTamperPanel.Text = "P62E2E: Control Panel Tamper"
        Me.lblContactIDTamperPanel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblContactIDTamperRadio
        '
        Me.lblContactIDTamperRadio.BackColor = System.Drawing.SystemColors.Control
        Me.lblContactIDTamperRadio.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblContactIDTamperRadio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactIDTamperRadio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactIDTamperRadio.Location = New System.Drawing.Point(8, 97)
        Me.lblContactIDTamperRadio.Name = "lblContactIDTamperRadio"
        Me.lblContactIDTamperRadio.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblContactIDTamperRadio.Size = New System.Drawing.Size(172, 20)
        Me.lblContactIDTamperRadio.TabIndex = 81
        Me.lblContactIDTamperRadio.Text = "P62E5E: Radio Interface Tamper"
        Me.lblContactIDTamperRadio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblContactIDTamperZone
        '
        Me.lblContactIDTamperZone.BackColor = System.Drawing.SystemColors.Control
        Me.lblContactIDTamperZone.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblContactIDTamperZone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactIDTamperZone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactIDTamperZone.Location = New System.Drawing.Point(8, 73)
        Me.lblContactIDTamperZone.Name = "lblContactIDTamperZone"
        Me.lblContactIDTamperZone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblContactIDTamperZone.Size = New System.Drawing.Size(172, 20)
        Me.lblContactIDTamperZone.TabIndex = 78
        Me.lblContactIDTamperZone.Text = "P62E3E: Zone Tamper"
        Me.lblContactIDTamperZone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblContactIDTamperExternal
        '
        Me.lblContactIDTamperExternal.BackColor = System.Drawing.SystemColors.Control
        Me.lblContactIDTamperExternal.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblContactIDTamperExternal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactIDTamperExternal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactIDTamperExternal.Location = New System.Drawing.Point(8, 25)
        Me.lblContactIDTamperExternal.Name = "lblContactIDTamperExternal"
        Me.lblContactIDTamperExternal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblContactIDTamperExternal.Size = New System.Drawing.Size(172, 20)
        Me.lblContactIDTamperExternal.TabIndex = 72
        Me.lblContactIDTamperExternal.Text = "P62E1E: External Tamper"
        Me.lblContactIDTamperExternal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboTamperExternal
        '
        Me.cboTamperExternal.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboTamperExternal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTamperExternal.DropDownWidth = 200
        Me.cboTamperExternal.Location = New System.Drawing.Point(184, 24)
        Me.cboTamperExternal.MaxDropDownItems = 20
        Me.cboTamperExternal.MaxLength = 3
        Me.cboTamperExternal.Name = "cboTamperExternal"
        Me.cboTamperExternal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboTamperExternal.Size = New System.Drawing.Size(42, 21)
        Me.cboTamperExternal.TabIndex = 24
        '
        'cboTamperPanel
        '
        Me.cboTamperPanel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboTamperPanel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTamperPanel.DropDownWidth = 200
        Me.cboTamperPanel.Location = New System.Drawing.Point(184, 48)
        Me.cboTamperPanel.MaxDropDownItems = 20
        Me.cboTamperPanel.MaxLength = 3
        Me.cboTamperPanel.Name = "cboTamperPanel"
        Me.cboTamperPanel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboTamperPanel.Size = New System.Drawing.Size(42, 21)
        Me.cboTamperPanel.TabIndex = 27
        '
        'cboTamperRadio
        '
        Me.cboTamperRadio.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboTamperRadio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTamperRadio.DropDownWidth = 200
        Me.cboTamperRadio.Location = New System.Drawing.Point(184, 96)
        Me.cboTamperRadio.MaxDropDownItems = 20
        Me.cboTamperRadio.MaxLength = 3
        Me.cboTamperRadio.Name = "cboTamperRadio"
        Me.cboTamperRadio.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboTamperRadio.Size = New System.Drawing.Size(42, 21)
        Me.cboTamperRadio.TabIndex = 33
        '
        'cboTamperZone
        '
        Me.cboTamperZone.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboTamperZone.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTamperZone.DropDownWidth = 200
        Me.cboTamperZone.Location = New System.Drawing.Point(184, 72)
        Me.cboTamperZone.MaxDropDownItems = 20
        Me.cboTamperZone.MaxLength = 3
        Me.cboTamperZone.Name = "cboTamperZone"
        Me.cboTamperZone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboTamperZone.Size = New System.Drawing.Size(42, 21)
        Me.cboTamperZone.TabIndex = 30
        '
        'fraPower
        '
        Me.fraPower.Controls.Add(Me.lblContactIDPowerMainsFail)
        Me.fraPower.Controls.Add(Me.lblContactIDPowerRadioDeviceLowBattery)
        Me.fraPower.Controls.Add(Me.lblContactIDPowerDCSupplyFail)
        Me.fraPower.Controls.Add(Me.lblContactIDPowerZoneSupplyFail)
        Me.fraPower.Controls.Add(Me.lblContactIDPowerBatteryFail)
        Me.fraPower.Controls.Add(Me.lblContactIDPowerRadioKeyLowBattery)
        Me.fraPower.Controls.Add(Me.cboPowerMainsFail)
        Me.fraPower.Controls.Add(Me.cboPowerRadioDeviceLowBattery)
        Me.fraPower.Controls.Add(Me.cboPowerZoneSupplyFail)
        Me.fraPower.Controls.Add(Me.cboPowerRadioKeyLowBattery)
        Me.fraPower.Controls.Add(Me.cboPowerDCSupplyFail)
        Me.fraPower.Controls.Add(Me.cboPowerBatteryFail)
        Me.fraPower.Location = New System.Drawing.Point(504, 169)
        Me.fraPower.Name = "fraPower"
        Me.fraPower.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraPower.Size = New System.Drawing.Size(256, 272)
        Me.fraPower.TabIndex = 59
        Me.fraPower.TabStop = False
        Me.fraPower.Text = "P64E: Power Alarms"
        '
        'lblContactIDPowerMainsFail
        '
        Me.lblContactIDPowerMainsFail.BackColor = System.Drawing.SystemColors.Control
        Me.lblContactIDPowerMainsFail.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblContactIDPowerMainsFail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactIDPowerMainsFail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactIDPowerMainsFail.Location = New System.Drawing.Point(8, 25)
        Me.lblContactIDPowerMainsFail.Name = "lblContactIDPowerMainsFail"
        Me.lblContactIDPowerMainsFail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblContactIDPowerMainsFail.Size = New System.Drawing.Size(196, 20)
        Me.lblContactIDPowerMainsFail.TabIndex = 74
        Me.lblContactIDPowerMainsFail.Text = "P64E1E: Mains Power Failure"
        Me.lblContactIDPowerMainsFail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblContactIDPowerRadioDeviceLowBattery
        '
        Me.lblContactIDPowerRadioDeviceLowBattery.BackColor = System.Drawing.SystemColors.Control
        Me.lblContactIDPowerRadioDeviceLowBattery.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblContactIDPowerRadioDeviceLowBattery.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactIDPowerRadioDeviceLowBattery.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactIDPowerRadioDeviceLowBattery.Location = New System.Drawing.Point(8, 121)
        Me.lblContactIDPowerRadioDeviceLowBattery.Name = "lblContactIDPowerRadioDeviceLowBattery"
        Me.lblContactIDPowerRadioDeviceLowBattery.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblContactIDPowerRadioDeviceLowBattery.Size = New System.Drawing.Size(196, 20)
        Me.lblContactIDPowerRadioDeviceLowBattery.TabIndex = 85
        Me.lblContactIDPowerRadioDeviceLowBattery.Text = "P64E9E: Radio Device Battery Low"
        Me.lblContactIDPowerRadioDeviceLowBattery.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblContactIDPowerDCSupplyFail
        '
        Me.lblContactIDPowerDCSupplyFail.BackColor = System.Drawing.SystemColors.Control
        Me.lblContactIDPowerDCSupplyFail.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblContactIDPowerDCSupplyFail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactIDPowerDCSupplyFail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactIDPowerDCSupplyFail.Location = New System.Drawing.Point(8, 73)
        Me.lblContactIDPowerDCSupplyFail.Name = "lblContactIDPowerDCSupplyFail"
        Me.lblContactIDPowerDCSupplyFail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblContactIDPowerDCSupplyFail.Size = New System.Drawing.Size(196, 20)
        Me.lblContactIDPowerDCSupplyFail.TabIndex = 80
        Me.lblContactIDPowerDCSupplyFail.Text = "P64E3E: DC Supply Fail"
        Me.lblContactIDPowerDCSupplyFail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblContactIDPowerZoneSupplyFail
        '
        Me.lblContactIDPowerZoneSupplyFail.BackColor = System.Drawing.SystemColors.Control
        Me.lblContactIDPowerZoneSupplyFail.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblContactIDPowerZoneSupplyFail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactIDPowerZoneSupplyFail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactIDPowerZoneSupplyFail.Location = New System.Drawing.Point(8, 97)
        Me.lblContactIDPowerZoneSupplyFail.Name = "lblContactIDPowerZoneSupplyFail"
        Me.lblContactIDPowerZoneSupplyFail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblContactIDPowerZoneSupplyFail.Size = New System.Drawing.Size(196, 20)
        Me.lblContactIDPowerZoneSupplyFail.TabIndex = 83
        Me.lblContactIDPowerZoneSupplyFail.Text = "P64E4E: Zone Reference Supply Fail"
        Me.lblContactIDPowerZoneSupplyFail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblContactIDPowerBatteryFail
        '
        Me.lblContactIDPowerBatteryFail.BackColor = System.Drawing.SystemColors.Control
        Me.lblContactIDPowerBatteryFail.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblContactIDPowerBatteryFail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactIDPowerBatteryFail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactIDPowerBatteryFail.Location = New System.Drawing.Point(8, 49)
        Me.lblContactIDPowerBatteryFail.Name = "lblContactIDPowerBatteryFail"
        Me.lblContactIDPowerBatteryFail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblContactIDPowerBatteryFail.Size = New System.Drawing.Size(196, 20)
        Me.lblContactIDPowerBatteryFail.TabIndex = 77
        Me.lblContactIDPowerBatteryFail.Text = "P64E2E: Backup Battery Low"
        Me.lblContactIDPowerBatteryFail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblContactIDPowerRadioKeyLowBattery
        '
        Me.lblContactIDPowerRadioKeyLowBattery.BackColor = System.Drawing.SystemColors.Control
        Me.lblContactIDPowerRadioKeyLowBattery.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblContactIDPowerRadioKeyLowBattery.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactIDPowerRadioKeyLowBattery.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactIDPowerRadioKeyLowBattery.Location = New System.Drawing.Point(8, 145)
        Me.lblContactIDPowerRadioKeyLowBattery.Name = "lblContactIDPowerRadioKeyLowBattery"
        Me.lblContactIDPowerRadioKeyLowBattery.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblContactIDPowerRadioKeyLowBattery.Size = New System.Drawing.Size(196, 20)
        Me.lblContactIDPowerRadioKeyLowBattery.TabIndex = 87
        Me.lblContactIDPowerRadioKeyLowBattery.Text = "P64E0E: Radio Key Battery Low"
        Me.lblContactIDPowerRadioKeyLowBattery.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPowerMainsFail
        '
        Me.cboPowerMainsFail.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboPowerMainsFail.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPowerMainsFail.DropDownWidth = 200
        Me.cboPowerMainsFail.Location = New System.Drawing.Point(208, 24)
        Me.cboPowerMainsFail.MaxDropDownItems = 20
        Me.cboPowerMainsFail.MaxLength = 3
        Me.cboPowerMainsFail.Name = "cboPowerMainsFail"
        Me.cboPowerMainsFail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboPowerMainsFail.Size = New System.Drawing.Size(42, 21)
        Me.cboPowerMainsFail.TabIndex = 26
        '
        'cboPowerRadioDeviceLowBattery
        '
        Me.cboPowerRadioDeviceLowBattery.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboPowerRadioDeviceLowBattery.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPowerRadioDeviceLowBattery.DropDownWidth = 200
        Me.cboPowerRadioDeviceLowBattery.Location = New System.Drawing.Point(208, 120)
        Me.cboPowerRadioDeviceLowBattery.MaxDropDownItems = 20
        Me.cboPowerRadioDeviceLowBattery.MaxLength = 3
        Me.cboPowerRadioDeviceLowBattery.Name = "cboPowerRadioDeviceLowBattery"
        Me.cboPowerRadioDeviceLowBattery.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboPowerRadioDeviceLowBattery.Size = New System.Drawing.Size(42, 21)
        Me.cboPowerRadioDeviceLowBattery.TabIndex = 37
        '
        'cboPowerZoneSupplyFail
        '
        Me.cboPowerZoneSupplyFail.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboPowerZoneSupplyFail.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPowerZoneSupplyFail.DropDownWidth = 200
        Me.cboPowerZoneSupplyFail.Location = New System.Drawing.Point(208, 96)
        Me.cboPowerZoneSupplyFail.MaxDropDownItems = 20
        Me.cboPowerZoneSupplyFail.MaxLength = 3
        Me.cboPowerZoneSupplyFail.Name = "cboPowerZoneSupplyFail"
        Me.cboPowerZoneSupplyFail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboPowerZoneSupplyFail.Size = New System.Drawing.Size(42, 21)
        Me.cboPowerZoneSupplyFail.TabIndex = 35
        '
        'cboPowerRadioKeyLowBattery
        '
        Me.cboPowerRadioKeyLowBattery.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboPowerRadioKeyLowBattery.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPowerRadioKeyLowBattery.DropDownWidth = 200
        Me.cboPowerRadioKeyLowBattery.Location = New System.Drawing.Point(208, 144)
        Me.cboPowerRadioKeyLowBattery.MaxDropDownItems = 20
        Me.cboPowerRadioKeyLowBattery.MaxLength = 3
        Me.cboPowerRadioKeyLowBattery.Name = "cboPowerRadioKeyLowBattery"
        Me.cboPowerRadioKeyLowBattery.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboPowerRadioKeyLowBattery.Size = New System.Drawing.Size(42, 21)
        Me.cboPowerRadioKeyLowBattery.TabIndex = 39
        '
        'cboPowerDCSupplyFail
        '
        Me.cboPowerDCSupplyFail.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboPowerDCSupplyFail.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPowerDCSupplyFail.DropDownWidth = 200
        Me.cboPowerDCSupplyFail.Location = New System.Drawing.Point(208, 72)
        Me.cboPowerDCSupplyFail.MaxDropDownItems = 20
        Me.cboPowerDCSupplyFail.MaxLength = 3
        Me.cboPowerDCSupplyFail.Name = "cboPowerDCSupplyFail"
        Me.cboPowerDCSupplyFail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboPowerDCSupplyFail.Size = New System.Drawing.Size(42, 21)
        Me.cboPowerDCSupplyFail.TabIndex = 32
        '
        'cboPowerBatteryFail
        '
        Me.cboPowerBatteryFail.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboPowerBatteryFail.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPowerBatteryFail.DropDownWidth = 200
        Me.cboPowerBatteryFail.Location = New System.Drawing.Point(208, 48)
        Me.cboPowerBatteryFail.MaxDropDownItems = 20
        Me.cboPowerBatteryFail.MaxLength = 3
        Me.cboPowerBatteryFail.Name = "cboPowerBatteryFail"
        Me.cboPowerBatteryFail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboPowerBatteryFail.Size = New System.Drawing.Size(42, 21)
        Me.cboPowerBatteryFail.TabIndex = 29
        '
        'fraSystem
        '
        Me.fraSystem.Controls.Add(Me.lblContactIDSystemDuressAlarm)
        Me.fraSystem.Controls.Add(Me.lblContactIDSystemBusFail)
        Me.fraSystem.Controls.Add(Me.lblContactIDSystemLineFail)
        Me.fraSystem.Controls.Add(Me.lblContactIDSystemPanicAlarm)
        Me.fraSystem.Controls.Add(Me.lblContactIDSystemAccessCodeAlarm)
        Me.fraSystem.Controls.Add(Me.cboSystemKeyswitch)
        Me.fraSystem.Controls.Add(Me.lblContactIDSystemKeyswitch)
        Me.fraSystem.Controls.Add(Me.lblContactIDSystemPanelFault)
        Me.fraSystem.Controls.Add(Me.lblContactIDSystemMedicalAlarm)
        Me.fraSystem.Controls.Add(Me.lblContactIDSystemSupervisionFail)
        Me.fraSystem.Controls.Add(Me.lblContactIDSystemRadioAux)
        Me.fraSystem.Controls.Add(Me.cboSystemDuressAlarm)
        Me.fraSystem.Controls.Add(Me.cboSystemPanicAlarm)
        Me.fraSystem.Controls.Add(Me.cboSystemMedicalAlarm)
        Me.fraSystem.Controls.Add(Me.cboSystemAccessCodeAlarm)
        Me.fraSystem.Controls.Add(Me.cboSystemSupervisionFail)
        Me.fraSystem.Controls.Add(Me.cboSystemRadioAux)
        Me.fraSystem.Controls.Add(Me.cboSystemLineFail)
        Me.fraSystem.Controls.Add(Me.cboSystemPanelFault)
        Me.fraSystem.Controls.Add(Me.cboSystemBusFail)
        Me.fraSystem.Location = New System.Drawing.Point(256, 168)
        Me.fraSystem.Name = "fraSystem"
        Me.fraSystem.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraSystem.Size = New System.Drawing.Size(240, 272)
        Me.fraSystem.TabIndex = 58
        Me.fraSystem.TabStop = False
        Me.fraSystem.Text = "P63E: System Alarms"
        '
        'lblContactIDSystemDuressAlarm
        '
        Me.lblContactIDSystemDuressAlarm.BackColor = System.Drawing.SystemColors.Control
        Me.lblContactIDSystemDuressAlarm.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblContactIDSystemDuressAlarm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactIDSystemDuressAlarm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactIDSystemDuressAlarm.Location = New System.Drawing.Point(8, 121)
        Me.lblContactIDSystemDuressAlarm.Name = "lblContactIDSystemDuressAlarm"
        Me.lblContactIDSystemDuressAlarm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblContactIDSystemDuressAlarm.Size = New System.Drawing.Size(180, 20)
        Me.lblContactIDSystemDuressAlarm.TabIndex = 84
        Me.lblContactIDSystemDuressAlarm.Text = "P63E5E: Duress Alarm"
        Me.lblContactIDSystemDuressAlarm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblContactIDSystemBusFail
        '
        Me.lblContactIDSystemBusFail.BackColor = System.Drawing.SystemColors.Control
        Me.lblContactIDSystemBusFail.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblContactIDSystemBusFail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactIDSystemBusFail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactIDSystemBusFail.Location = New System.Drawing.Point(8, 73)
        Me.lblContactIDSystemBusFail.Name = "lblContactIDSystemBusFail"
        Me.lblContactIDSystemBusFail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblContactIDSystemBusFail.Size = New System.Drawing.Size(180, 20)
        Me.lblContactIDSystemBusFail.TabIndex = 79
        Me.lblContactIDSystemBusFail.Text = "P63E3E: Keypad Connection Fault"
        Me.lblContactIDSystemBusFail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblContactIDSystemLineFail
        '
        Me.lblContactIDSystemLineFail.BackColor = System.Drawing.SystemColors.Control
        Me.lblContactIDSystemLineFail.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblContactIDSystemLineFail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactIDSystemLineFail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactIDSystemLineFail.Location = New System.Drawing.Point(8, 49)
        Me.lblContactIDSystemLineFail.Name = "lblContactIDSystemLineFail"
        Me.lblContactIDSystemLineFail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblContactIDSystemLineFail.Size = New System.Drawing.Size(180, 20)
        Me.lblContactIDSystemLineFail.TabIndex = 76
        Me.lblContactIDSystemLineFail.Text = "P63E2E: Dialler Line Fault"
        Me.lblContactIDSystemLineFail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblContactIDSystemPanicAlarm
        '
        Me.lblContactIDSystemPanicAlarm.BackColor = System.Drawing.SystemColors.Control
        Me.lblContactIDSystemPanicAlarm.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblContactIDSystemPanicAlarm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactIDSystemPanicAlarm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactIDSystemPanicAlarm.Location = New System.Drawing.Point(8, 145)
        Me.lblContactIDSystemPanicAlarm.Name = "lblContactIDSystemPanicAlarm"
        Me.lblContactIDSystemPanicAlarm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblContactIDSystemPanicAlarm.Size = New System.Drawing.Size(180, 20)
        Me.lblContactIDSystemPanicAlarm.TabIndex = 86
        Me.lblContactIDSystemPanicAlarm.Text = "P63E6E: Panic Alarm"
        Me.lblContactIDSystemPanicAlarm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblContactIDSystemAccessCodeAlarm
        '
        Me.lblContactIDSystemAccessCodeAlarm.BackColor = System.Drawing.SystemColors.Control
        Me.lblContactIDSystemAccessCodeAlarm.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblContactIDSystemAccessCodeAlarm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactIDSystemAccessCodeAlarm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactIDSystemAccessCodeAlarm.Location = New System.Drawing.Point(8, 193)
        Me.lblContactIDSystemAccessCodeAlarm.Name = "lblContactIDSystemAccessCodeAlarm"
        Me.lblContactIDSystemAccessCodeAlarm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblContactIDSystemAccessCodeAlarm.Size = New System.Drawing.Size(180, 20)
        Me.lblContactIDSystemAccessCodeAlarm.TabIndex = 89
        Me.lblContactIDSystemAccessCodeAlarm.Text = "P63E8E: User Code Alarm"
        Me.lblContactIDSystemAccessCodeAlarm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSystemKeyswitch
        '
        Me.cboSystemKeyswitch.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboSystemKeyswitch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSystemKeyswitch.DropDownWidth = 200
        Me.cboSystemKeyswitch.Location = New System.Drawing.Point(192, 24)
        Me.cboSystemKeyswitch.MaxDropDownItems = 20
        Me.cboSystemKeyswitch.MaxLength = 3
        Me.cboSystemKeyswitch.Name = "cboSystemKeyswitch"
        Me.cboSystemKeyswitch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboSystemKeyswitch.Size = New System.Drawing.Size(42, 21)
        Me.cboSystemKeyswitch.TabIndex = 25
        '
        'lblContactIDSystemKeyswitch
        '
        Me.lblContactIDSystemKeyswitch.BackColor = System.Drawing.SystemColors.Control
        Me.lblContactIDSystemKeyswitch.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblContactIDSystemKeyswitch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactIDSystemKeyswitch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactIDSystemKeyswitch.Location = New System.Drawing.Point(8, 25)
        Me.lblContactIDSystemKeyswitch.Name = "lblContactIDSystemKeyswitch"
        Me.lblContactIDSystemKeyswitch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblContactIDSystemKeyswitch.Size = New System.Drawing.Size(180, 20)
        Me.lblContactIDSystemKeyswitch.TabIndex = 73
        Me.lblContactIDSystemKeyswitch.Text = "P63E1E: Keyswitch Panic"
        Me.lblContactIDSystemKeyswitch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblContactIDSystemPanelFault
        '
        Me.lblContactIDSystemPanelFault.BackColor = System.Drawing.SystemColors.Control
        Me.lblContactIDSystemPanelFault.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblContactIDSystemPanelFault.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactIDSystemPanelFault.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactIDSystemPanelFault.Location = New System.Drawing.Point(8, 97)
        Me.lblContactIDSystemPanelFault.Name = "lblContactIDSystemPanelFault"
        Me.lblContactIDSystemPanelFault.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblContactIDSystemPanelFault.Size = New System.Drawing.Size(180, 20)
        Me.lblContactIDSystemPanelFault.TabIndex = 82
        Me.lblContactIDSystemPanelFault.Text = "P63E4E: Control Panel Fault"
        Me.lblContactIDSystemPanelFault.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblContactIDSystemMedicalAlarm
        '
        Me.lblContactIDSystemMedicalAlarm.BackColor = System.Drawing.SystemColors.Control
        Me.lblContactIDSystemMedicalAlarm.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblContactIDSystemMedicalAlarm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactIDSystemMedicalAlarm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactIDSystemMedicalAlarm.Location = New System.Drawing.Point(8, 169)
        Me.lblContactIDSystemMedicalAlarm.Name = "lblContactIDSystemMedicalAlarm"
        Me.lblContactIDSystemMedicalAlarm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblContactIDSystemMedicalAlarm.Size = New System.Drawing.Size(180, 20)
        Me.lblContactIDSystemMedicalAlarm.TabIndex = 88
        Me.lblContactIDSystemMedicalAlarm.Text = "P63E7E: Medical Alarm"
        Me.lblContactIDSystemMedicalAlarm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblContactIDSystemSupervisionFail
        '
        Me.lblContactIDSystemSupervisionFail.BackColor = System.Drawing.SystemColors.Control
        Me.lblContactIDSystemSupervisionFail.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblContactIDSystemSupervisionFail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactIDSystemSupervisionFail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactIDSystemSupervisionFail.Location = New System.Drawing.Point(8, 217)
        Me.lblContactIDSystemSupervisionFail.Name = "lblContactIDSystemSupervisionFail"
        Me.lblContactIDSystemSupervisionFail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblContactIDSystemSupervisionFail.Size = New System.Drawing.Size(180, 20)
        Me.lblContactIDSystemSupervisionFail.TabIndex = 90
        Me.lblContactIDSystemSupervisionFail.Text = "P63E9E: Supervision Fail"
        Me.lblContactIDSystemSupervisionFail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblContactIDSystemRadioAux
        '
        Me.lblContactIDSystemRadioAux.BackColor = System.Drawing.SystemColors.Control
        Me.lblContactIDSystemRadioAux.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblContactIDSystemRadioAux.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactIDSystemRadioAux.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactIDSystemRadioAux.Location = New System.Drawing.Point(8, 241)
        Me.lblContactIDSystemRadioAux.Name = "lblContactIDSystemRadioAux"
        Me.lblContactIDSystemRadioAux.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblContactIDSystemRadioAux.Size = New System.Drawing.Size(180, 20)
        Me.lblContactIDSystemRadioAux.TabIndex = 91
        Me.lblContactIDSystemRadioAux.Text = "P63E0E: Radio Key Aux Button"
        Me.lblContactIDSystemRadioAux.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSystemDuressAlarm
        '
        Me.cboSystemDuressAlarm.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboSystemDuressAlarm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSystemDuressAlarm.DropDownWidth = 200
        Me.cboSystemDuressAlarm.Location = New System.Drawing.Point(192, 120)
        Me.cboSystemDuressAlarm.MaxDropDownItems = 20
        Me.cboSystemDuressAlarm.MaxLength = 3
        Me.cboSystemDuressAlarm.Name = "cboSystemDuressAlarm"
        Me.cboSystemDuressAlarm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboSystemDuressAlarm.Size = New System.Drawing.Size(42, 21)
        Me.cboSystemDuressAlarm.TabIndex = 36
        '
        'cboSystemPanicAlarm
        '
        Me.cboSystemPanicAlarm.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboSystemPanicAlarm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSystemPanicAlarm.DropDownWidth = 200
        Me.cboSystemPanicAlarm.Location = New System.Drawing.Point(192, 144)
        Me.cboSystemPanicAlarm.MaxDropDownItems = 20
        Me.cboSystemPanicAlarm.MaxLength = 3
        Me.cboSystemPanicAlarm.Name = "cboSystemPanicAlarm"
        Me.cboSystemPanicAlarm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboSystemPanicAlarm.Size = New System.Drawing.Size(42, 21)
        Me.cboSystemPanicAlarm.TabIndex = 38
        '
        'cboSystemMedicalAlarm
        '
        Me.cboSystemMedicalAlarm.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboSystemMedicalAlarm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSystemMedicalAlarm.DropDownWidth = 200
        Me.cboSystemMedicalAlarm.Location = New System.Drawing.Point(192, 168)
        Me.cboSystemMedicalAlarm.MaxDropDownItems = 20
        Me.cboSystemMedicalAlarm.MaxLength = 3
        Me.cboSystemMedicalAlarm.Name = "cboSystemMedicalAlarm"
        Me.cboSystemMedicalAlarm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboSystemMedicalAlarm.Size = New System.Drawing.Size(42, 21)
        Me.cboSystemMedicalAlarm.TabIndex = 40
        '
        'cboSystemAccessCodeAlarm
        '
        Me.cboSystemAccessCodeAlarm.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboSystemAccessCodeAlarm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSystemAccessCodeAlarm.DropDownWidth = 200
        Me.cboSystemAccessCodeAlarm.Location = New System.Drawing.Point(192, 192)
        Me.cboSystemAccessCodeAlarm.MaxDropDownItems = 20
        Me.cboSystemAccessCodeAlarm.MaxLength = 3
        Me.cboSystemAccessCodeAlarm.Name = "cboSystemAccessCodeAlarm"
        Me.cboSystemAccessCodeAlarm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboSystemAccessCodeAlarm.Size = New System.Drawing.Size(42, 21)
        Me.cboSystemAccessCodeAlarm.TabIndex = 41
        '
        'cboSystemSupervisionFail
        '
        Me.cboSystemSupervisionFail.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboSystemSupervisionFail.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSystemSupervisionFail.DropDownWidth = 200
        Me.cboSystemSupervisionFail.Location = New System.Drawing.Point(192, 216)
        Me.cboSystemSupervisionFail.MaxDropDownItems = 20
        Me.cboSystemSupervisionFail.MaxLength = 3
        Me.cboSystemSupervisionFail.Name = "cboSystemSupervisionFail"
        Me.cboSystemSupervisionFail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboSystemSupervisionFail.Size = New System.Drawing.Size(42, 21)
        Me.cboSystemSupervisionFail.TabIndex = 42
        '
        'cboSystemRadioAux
        '
        Me.cboSystemRadioAux.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboSystemRadioAux.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSystemRadioAux.DropDownWidth = 200
        Me.cboSystemRadioAux.Location = New System.Drawing.Point(192, 240)
        Me.cboSystemRadioAux.MaxDropDownItems = 20
        Me.cboSystemRadioAux.MaxLength = 3
        Me.cboSystemRadioAux.Name = "cboSystemRadioAux"
        Me.cboSystemRadioAux.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboSystemRadioAux.Size = New System.Drawing.Size(42, 21)
        Me.cboSystemRadioAux.TabIndex = 43
        '
        'cboSystemLineFail
        '
        Me.cboSystemLineFail.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboSystemLineFail.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSystemLineFail.DropDownWidth = 200
        Me.cboSystemLineFail.Location = New System.Drawing.Point(192, 48)
        Me.cboSystemLineFail.MaxDropDownItems = 20
        Me.cboSystemLineFail.MaxLength = 3
        Me.cboSystemLineFail.Name = "cboSystemLineFail"
        Me.cboSystemLineFail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboSystemLineFail.Size = New System.Drawing.Size(42, 21)
        Me.cboSystemLineFail.TabIndex = 28
        '
        'cboSystemPanelFault
        '
        Me.cboSystemPanelFault.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboSystemPanelFault.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSystemPanelFault.DropDownWidth = 200
        Me.cboSystemPanelFault.Location = New System.Drawing.Point(192, 96)
        Me.cboSystemPanelFault.MaxDropDownItems = 20
        Me.cboSystemPanelFault.MaxLength = 3
        Me.cboSystemPanelFault.Name = "cboSystemPanelFault"
        Me.cboSystemPanelFault.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboSystemPanelFault.Size = New System.Drawing.Size(42, 21)
        Me.cboSystemPanelFault.TabIndex = 34
        '
        'cboSystemBusFail
        '
        Me.cboSystemBusFail.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboSystemBusFail.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSystemBusFail.DropDownWidth = 200
        Me.cboSystemBusFail.Location = New System.Drawing.Point(192, 72)
        Me.cboSystemBusFail.MaxDropDownItems = 20
        Me.cboSystemBusFail.MaxLength = 3
        Me.cboSystemBusFail.Name = "cboSystemBusFail"
        Me.cboSystemBusFail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboSystemBusFail.Size = New System.Drawing.Size(42, 21)
        Me.cboSystemBusFail.TabIndex = 31
        '
        'pageD24ContactIDMapping
        '
        Me.Controls.Add(Me.fraZones)
        Me.Controls.Add(Me.fraTamper)
        Me.Controls.Add(Me.fraPower)
        Me.Controls.Add(Me.fraSystem)
        Me.Name = "pageD24ContactIDMapping"
        Me.Size = New System.Drawing.Size(800, 600)
        Me.fraZones.ResumeLayout(False)
        Me.fraTamper.ResumeLayout(False)
        Me.fraPower.ResumeLayout(False)
        Me.fraSystem.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents fraZones As System.Windows.Forms.GroupBox
    Public WithEvents cboZone1 As System.Windows.Forms.ComboBox
    Public WithEvents cboZone2 As System.Windows.Forms.ComboBox
    Public WithEvents cboZone3 As System.Windows.Forms.ComboBox
    Public WithEvents cboZone4 As System.Windows.Forms.ComboBox
    Public WithEvents cboZone5 As System.Windows.Forms.ComboBox
    Public WithEvents cboZone6 As System.Windows.Forms.ComboBox
    Public WithEvents cboZone7 As System.Windows.Forms.ComboBox
    Public WithEvents cboZone8 As System.Windows.Forms.ComboBox
    Public WithEvents cboZone9 As System.Windows.Forms.ComboBox
    Public WithEvents cboZone10 As System.Windows.Forms.ComboBox
    Public WithEvents cboZone11 As System.Windows.Forms.ComboBox
    Public WithEvents cboZone12 As System.Windows.Forms.ComboBox
    Public WithEvents cboZone13 As System.Windows.Forms.ComboBox
    Public WithEvents cboZone14 As System.Windows.Forms.ComboBox
    Public WithEvents cboZone15 As System.Windows.Forms.ComboBox
    Public WithEvents cboZone16 As System.Windows.Forms.ComboBox
    Public WithEvents cboZone17 As System.Windows.Forms.ComboBox
    Public WithEvents cboZone18 As System.Windows.Forms.ComboBox
    Public WithEvents cboZone19 As System.Windows.Forms.ComboBox
    Public WithEvents cboZone20 As System.Windows.Forms.ComboBox
    Public WithEvents cboZone21 As System.Windows.Forms.ComboBox
    Public WithEvents cboZone22 As System.Windows.Forms.ComboBox
    Public WithEvents cboZone23 As System.Windows.Forms.ComboBox
    Public WithEvents cboZone24 As System.Windows.Forms.ComboBox
    Public WithEvents lblContactIDZone1 As System.Windows.Forms.Label
    Public WithEvents lblContactIDZone2 As System.Windows.Forms.Label
    Public WithEvents lblContactIDZone3 As System.Windows.Forms.Label
    Public WithEvents lblContactIDZone4 As System.Windows.Forms.Label
    Public WithEvents lblContactIDZone5 As System.Windows.Forms.Label
    Public WithEvents lblContactIDZone6 As System.Windows.Forms.Label
    Public WithEvents lblContactIDZone7 As System.Windows.Forms.Label
    Public WithEvents lblContactIDZone8 As System.Windows.Forms.Label
    Public WithEvents lblContactIDZone9 As System.Windows.Forms.Label
    Public WithEvents lblContactIDZone10 As System.Windows.Forms.Label
    Public WithEvents lblContactIDZone11 As System.Windows.Forms.Label
    Public WithEvents lblContactIDZone12 As System.Windows.Forms.Label
    Public WithEvents lblContactIDZone13 As System.Windows.Forms.Label
    Public WithEvents lblContactIDZone14 As System.Windows.Forms.Label
    Public WithEvents lblContactIDZone15 As System.Windows.Forms.Label
    Public WithEvents lblContactIDZone16 As System.Windows.Forms.Label
    Public WithEvents lblContactIDZone17 As System.Windows.Forms.Label
    Public WithEvents lblContactIDZone18 As System.Windows.Forms.Label
    Public WithEvents lblContactIDZone19 As System.Windows.Forms.Label
    Public WithEvents lblContactIDZone20 As System.Windows.Forms.Label
    Public WithEvents lblContactIDZone21 As System.Windows.Forms.Label
    Public WithEvents lblContactIDZone22 As System.Windows.Forms.Label
    Public WithEvents lblContactIDZone23 As System.Windows.Forms.Label
    Public WithEvents lblContactIDZone24 As System.Windows.Forms.Label
    Public WithEvents fraTamper As System.Windows.Forms.GroupBox
    Public WithEvents lblContactIDTamperPanel As System.Windows.Forms.Label
    Public WithEvents lblContactIDTamperRadio As System.Windows.Forms.Label
    Public WithEvents lblContactIDTamperZone As System.Windows.Forms.Label
    Public WithEvents lblContactIDTamperExternal As System.Windows.Forms.Label
    Public WithEvents cboTamperExternal As System.Windows.Forms.ComboBox
    Public WithEvents cboTamperPanel As System.Windows.Forms.ComboBox
    Public WithEvents cboTamperRadio As System.Windows.Forms.ComboBox
    Public WithEvents cboTamperZone As System.Windows.Forms.ComboBox
    Public WithEvents fraPower As System.Windows.Forms.GroupBox
    Public WithEvents lblContactIDPowerMainsFail As System.Windows.Forms.Label
    Public WithEvents lblContactIDPowerRadioDeviceLowBattery As System.Windows.Forms.Label
    Public WithEvents lblContactIDPowerDCSupplyFail As System.Windows.Forms.Label
    Public WithEvents lblContactIDPowerZoneSupplyFail As System.Windows.Forms.Label
    Public WithEvents lblContactIDPowerBatteryFail As System.Windows.Forms.Label
    Public WithEvents lblContactIDPowerRadioKeyLowBattery As System.Windows.Forms.Label
    Public WithEvents cboPowerMainsFail As System.Windows.Forms.ComboBox
    Public WithEvents cboPowerRadioDeviceLowBattery As System.Windows.Forms.ComboBox
    Public WithEvents cboPowerZoneSupplyFail As System.Windows.Forms.ComboBox
    Public WithEvents cboPowerRadioKeyLowBattery As System.Windows.Forms.ComboBox
    Public WithEvents cboPowerDCSupplyFail As System.Windows.Forms.ComboBox
    Public WithEvents cboPowerBatteryFail As System.Windows.Forms.ComboBox
    Public WithEvents fraSystem As System.Windows.Forms.GroupBox
    Public WithEvents lblContactIDSystemDuressAlarm As System.Windows.Forms.Label
    Public WithEvents lblContactIDSystemBusFail As System.Windows.Forms.Label
    Public WithEvents lblContactIDSystemLineFail As System.Windows.Forms.Label
    Public WithEvents lblContactIDSystemPanicAlarm As System.Windows.Forms.Label
    Public WithEvents lblContactIDSystemAccessCodeAlarm As System.Windows.Forms.Label
    Public WithEvents cboSystemKeyswitch As System.Windows.Forms.ComboBox
    Public WithEvents lblContactIDSystemKeyswitch As System.Windows.Forms.Label
    Public WithEvents lblContactIDSystemPanelFault As System.Windows.Forms.Label
    Public WithEvents lblContactIDSystemMedicalAlarm As System.Windows.Forms.Label
    Public WithEvents lblContactIDSystemSupervisionFail As System.Windows.Forms.Label
    Public WithEvents lblContactIDSystemRadioAux As System.Windows.Forms.Label
    Public WithEvents cboSystemDuressAlarm As System.Windows.Forms.ComboBox
    Public WithEvents cboSystemPanicAlarm As System.Windows.Forms.ComboBox
    Public WithEvents cboSystemMedicalAlarm As System.Windows.Forms.ComboBox
    Public WithEvents cboSystemAccessCodeAlarm As System.Windows.Forms.ComboBox
    Public WithEvents cboSystemSupervisionFail As System.Windows.Forms.ComboBox
    Public WithEvents cboSystemRadioAux As System.Windows.Forms.ComboBox
    Public WithEvents cboSystemLineFail As System.Windows.Forms.ComboBox
    Public WithEvents cboSystemPanelFault As System.Windows.Forms.ComboBox
    Public WithEvents cboSystemBusFail As System.Windows.Forms.ComboBox
#End Region
End Class
