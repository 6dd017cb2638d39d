Partial Class PageR8_R16Zones
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PageR8_R16Zones))
        Me.pnlZoneDetails = New System.Windows.Forms.Panel()
        Me.chkZone16ReportMultiple = New System.Windows.Forms.CheckBox()
        Me.lblZone16B = New System.Windows.Forms.Label()
        Me.lblZone16C = New System.Windows.Forms.Label()
        Me.chkZone16OperateDay = New System.Windows.Forms.CheckBox()
        Me.chkZone16ReportRestore = New System.Windows.Forms.CheckBox()
        Me.chkZone16ReportAlarm = New System.Windows.Forms.CheckBox()
        Me.chkZone16OperateMonitor = New System.Windows.Forms.CheckBox()
        Me.chkZone16Operate24Hours = New System.Windows.Forms.CheckBox()
        Me.chkZone16Lockout = New System.Windows.Forms.CheckBox()
        Me.cboZone16EntryDelayType = New System.Windows.Forms.ComboBox()
        Me.cboZone16Type = New System.Windows.Forms.ComboBox()
        Me.lblZone16A = New System.Windows.Forms.Label()
        Me.lblZone15B = New System.Windows.Forms.Label()
        Me.chkZone15ReportMultiple = New System.Windows.Forms.CheckBox()
        Me.lblZone15C = New System.Windows.Forms.Label()
        Me.chkZone15OperateDay = New System.Windows.Forms.CheckBox()
        Me.chkZone15ReportRestore = New System.Windows.Forms.CheckBox()
        Me.chkZone15ReportAlarm = New System.Windows.Forms.CheckBox()
        Me.chkZone15OperateMonitor = New System.Windows.Forms.CheckBox()
        Me.chkZone15Operate24Hours = New System.Windows.Forms.CheckBox()
        Me.chkZone15Lockout = New System.Windows.Forms.CheckBox()
        Me.cboZone15EntryDelayType = New System.Windows.Forms.ComboBox()
        Me.cboZone15Type = New System.Windows.Forms.ComboBox()
        Me.lblZone15A = New System.Windows.Forms.Label()
        Me.lblZone14B = New System.Windows.Forms.Label()
        Me.chkZone14ReportMultiple = New System.Windows.Forms.CheckBox()
        Me.lblZone14C = New System.Windows.Forms.Label()
        Me.chkZone14OperateDay = New System.Windows.Forms.CheckBox()
        Me.chkZone14ReportRestore = New System.Windows.Forms.CheckBox()
        Me.chkZone14ReportAlarm = New System.Windows.Forms.CheckBox()
        Me.chkZone14OperateMonitor = New System.Windows.Forms.CheckBox()
        Me.chkZone14Operate24Hours = New System.Windows.Forms.CheckBox()
        Me.chkZone14Lockout = New System.Windows.Forms.CheckBox()
        Me.cboZone14EntryDelayType = New System.Windows.Forms.ComboBox()
        Me.cboZone14Type = New System.Windows.Forms.ComboBox()
        Me.lblZone14A = New System.Windows.Forms.Label()
        Me.lblZone13B = New System.Windows.Forms.Label()
        Me.chkZone13ReportMultiple = New System.Windows.Forms.CheckBox()
        Me.lblZone13C = New System.Windows.Forms.Label()
        Me.chkZone13OperateDay = New System.Windows.Forms.CheckBox()
        Me.chkZone13ReportRestore = New System.Windows.Forms.CheckBox()
        Me.chkZone13ReportAlarm = New System.Windows.Forms.CheckBox()
        Me.chkZone13OperateMonitor = New System.Windows.Forms.CheckBox()
        Me.chkZone13Operate24Hours = New System.Windows.Forms.CheckBox()
        Me.chkZone13Lockout = New System.Windows.Forms.CheckBox()
        Me.cboZone13EntryDelayType = New System.Windows.Forms.ComboBox()
        Me.cboZone13Type = New System.Windows.Forms.ComboBox()
        Me.lblZone13A = New System.Windows.Forms.Label()
        Me.lblZone12B = New System.Windows.Forms.Label()
        Me.chkZone12ReportMultiple = New System.Windows.Forms.CheckBox()
        Me.lblZone12C = New System.Windows.Forms.Label()
        Me.chkZone12OperateDay = New System.Windows.Forms.CheckBox()
        Me.chkZone12ReportRestore = New System.Windows.Forms.CheckBox()
        Me.chkZone12ReportAlarm = New System.Windows.Forms.CheckBox()
        Me.chkZone12OperateMonitor = New System.Windows.Forms.CheckBox()
        Me.chkZone12Operate24Hours = New System.Windows.Forms.CheckBox()
        Me.chkZone12Lockout = New System.Windows.Forms.CheckBox()
        Me.cboZone12EntryDelayType = New System.Windows.Forms.ComboBox()
        Me.cboZone12Type = New System.Windows.Forms.ComboBox()
        Me.lblZone12A = New System.Windows.Forms.Label()
        Me.lblZone11B = New System.Windows.Forms.Label()
        Me.chkZone11ReportMultiple = New System.Windows.Forms.CheckBox()
        Me.lblZone11C = New System.Windows.Forms.Label()
        Me.chkZone11OperateDay = New System.Windows.Forms.CheckBox()
        Me.chkZone11ReportRestore = New System.Windows.Forms.CheckBox()
        Me.chkZone11ReportAlarm = New System.Windows.Forms.CheckBox()
        Me.chkZone11OperateMonitor = New System.Windows.Forms.CheckBox()
        Me.chkZone11Operate24Hours = New System.Windows.Forms.CheckBox()
        Me.chkZone11Lockout = New System.Windows.Forms.CheckBox()
        Me.cboZone11EntryDelayType = New System.Windows.Forms.ComboBox()
        Me.cboZone11Type = New System.Windows.Forms.ComboBox()
        Me.lblZone11A = New System.Windows.Forms.Label()
        Me.lblZone10B = New System.Windows.Forms.Label()
        Me.chkZone10ReportMultiple = New System.Windows.Forms.CheckBox()
        Me.lblZone10C = New System.Windows.Forms.Label()
        Me.chkZone10OperateDay = New System.Windows.Forms.CheckBox()
        Me.chkZone10ReportRestore = New System.Windows.Forms.CheckBox()
        Me.chkZone10ReportAlarm = New System.Windows.Forms.CheckBox()
        Me.chkZone10OperateMonitor = New System.Windows.Forms.CheckBox()
        Me.chkZone10Operate24Hours = New System.Windows.Forms.CheckBox()
        Me.chkZone10Lockout = New System.Windows.Forms.CheckBox()
        Me.cboZone10EntryDelayType = New System.Windows.Forms.ComboBox()
        Me.cboZone10Type = New System.Windows.Forms.ComboBox()
        Me.lblZone10A = New System.Windows.Forms.Label()
        Me.lblZone9B = New System.Windows.Forms.Label()
        Me.chkZone9ReportMultiple = New System.Windows.Forms.CheckBox()
        Me.lblZone9C = New System.Windows.Forms.Label()
        Me.chkZone9OperateDay = New System.Windows.Forms.CheckBox()
        Me.chkZone9ReportRestore = New System.Windows.Forms.CheckBox()
        Me.chkZone9ReportAlarm = New System.Windows.Forms.CheckBox()
        Me.chkZone9OperateMonitor = New System.Windows.Forms.CheckBox()
        Me.chkZone9Operate24Hours = New System.Windows.Forms.CheckBox()
        Me.chkZone9Lockout = New System.Windows.Forms.CheckBox()
        Me.cboZone9EntryDelayType = New System.Windows.Forms.ComboBox()
        Me.cboZone9Type = New System.Windows.Forms.ComboBox()
        Me.lblZone9A = New System.Windows.Forms.Label()
        Me.lblZone8B = New System.Windows.Forms.Label()
        Me.chkZone8ReportMultiple = New System.Windows.Forms.CheckBox()
        Me.lblZone8C = New System.Windows.Forms.Label()
        Me.chkZone8OperateDay = New System.Windows.Forms.CheckBox()
        Me.chkZone8ReportRestore = New System.Windows.Forms.CheckBox()
        Me.chkZone8ReportAlarm = New System.Windows.Forms.CheckBox()
        Me.chkZone8OperateMonitor = New System.Windows.Forms.CheckBox()
        Me.chkZone8Operate24Hours = New System.Windows.Forms.CheckBox()
        Me.chkZone8Lockout = New System.Windows.Forms.CheckBox()
        Me.cboZone8EntryDelayType = New System.Windows.Forms.ComboBox()
        Me.cboZone8Type = New System.Windows.Forms.ComboBox()
        Me.lblZone8A = New System.Windows.Forms.Label()
        Me.lblZone7B = New System.Windows.Forms.Label()
        Me.chkZone7ReportMultiple = New System.Windows.Forms.CheckBox()
        Me.lblZone7C = New System.Windows.Forms.Label()
        Me.chkZone7OperateDay = New System.Windows.Forms.CheckBox()
        Me.chkZone7ReportRestore = New System.Windows.Forms.CheckBox()
        Me.chkZone7ReportAlarm = New System.Windows.Forms.CheckBox()
        Me.chkZone7OperateMonitor = New System.Windows.Forms.CheckBox()
        Me.chkZone7Operate24Hours = New System.Windows.Forms.CheckBox()
        Me.chkZone7Lockout = New System.Windows.Forms.CheckBox()
        Me.cboZone7EntryDelayType = New System.Windows.Forms.ComboBox()
        Me.cboZone7Type = New System.Windows.Forms.ComboBox()
        Me.lblZone7A = New System.Windows.Forms.Label()
        Me.lblZone6B = New System.Windows.Forms.Label()
        Me.chkZone6ReportMultiple = New System.Windows.Forms.CheckBox()
        Me.lblZone6C = New System.Windows.Forms.Label()
        Me.chkZone6OperateDay = New System.Windows.Forms.CheckBox()
        Me.chkZone6ReportRestore = New System.Windows.Forms.CheckBox()
        Me.chkZone6ReportAlarm = New System.Windows.Forms.CheckBox()
        Me.chkZone6OperateMonitor = New System.Windows.Forms.CheckBox()
        Me.chkZone6Operate24Hours = New System.Windows.Forms.CheckBox()
        Me.chkZone6Lockout = New System.Windows.Forms.CheckBox()
        Me.cboZone6EntryDelayType = New System.Windows.Forms.ComboBox()
        Me.cboZone6Type = New System.Windows.Forms.ComboBox()
        Me.lblZone6A = New System.Windows.Forms.Label()
        Me.lblZone5B = New System.Windows.Forms.Label()
        Me.chkZone5ReportMultiple = New System.Windows.Forms.CheckBox()
        Me.lblZone5C = New System.Windows.Forms.Label()
        Me.chkZone5OperateDay = New System.Windows.Forms.CheckBox()
        Me.chkZone5ReportRestore = New System.Windows.Forms.CheckBox()
        Me.chkZone5ReportAlarm = New System.Windows.Forms.CheckBox()
        Me.chkZone5OperateMonitor = New System.Windows.Forms.CheckBox()
        Me.chkZone5Operate24Hours = New System.Windows.Forms.CheckBox()
        Me.chkZone5Lockout = New System.Windows.Forms.CheckBox()
        Me.cboZone5EntryDelayType = New System.Windows.Forms.ComboBox()
        Me.cboZone5Type = New System.Windows.Forms.ComboBox()
        Me.lblZone5A = New System.Windows.Forms.Label()
        Me.lblZone4B = New System.Windows.Forms.Label()
        Me.chkZone4ReportMultiple = New System.Windows.Forms.CheckBox()
        Me.lblZone4C = New System.Windows.Forms.Label()
        Me.chkZone4OperateDay = New System.Windows.Forms.CheckBox()
        Me.chkZone4ReportRestore = New System.Windows.Forms.CheckBox()
        Me.chkZone4ReportAlarm = New System.Windows.Forms.CheckBox()
        Me.chkZone4OperateMonitor = New System.Windows.Forms.CheckBox()
        Me.chkZone4Operate24Hours = New System.Windows.Forms.CheckBox()
        Me.chkZone4Lockout = New System.Windows.Forms.CheckBox()
        Me.cboZone4EntryDelayType = New System.Windows.Forms.ComboBox()
        Me.cboZone4Type = New System.Windows.Forms.ComboBox()
        Me.lblZone4A = New System.Windows.Forms.Label()
        Me.lblZone3B = New System.Windows.Forms.Label()
        Me.chkZone3ReportMultiple = New System.Windows.Forms.CheckBox()
        Me.lblZone3C = New System.Windows.Forms.Label()
        Me.chkZone3OperateDay = New System.Windows.Forms.CheckBox()
        Me.chkZone3ReportRestore = New System.Windows.Forms.CheckBox()
        Me.chkZone3ReportAlarm = New System.Windows.Forms.CheckBox()
        Me.chkZone3OperateMonitor = New System.Windows.Forms.CheckBox()
        Me.chkZone3Operate24Hours = New System.Windows.Forms.CheckBox()
        Me.chkZone3Lockout = New System.Windows.Forms.CheckBox()
        Me.cboZone3EntryDelayType = New System.Windows.Forms.ComboBox()
        Me.cboZone3Type = New System.Windows.Forms.ComboBox()
        Me.lblZone3A = New System.Windows.Forms.Label()
        Me.lblZone2B = New System.Windows.Forms.Label()
        Me.chkZone2ReportMultiple = New System.Windows.Forms.CheckBox()
        Me.lblZone2C = New System.Windows.Forms.Label()
        Me.chkZone2OperateDay = New System.Windows.Forms.CheckBox()
        Me.chkZone2ReportRestore = New System.Windows.Forms.CheckBox()
        Me.chkZone2ReportAlarm = New System.Windows.Forms.CheckBox()
        Me.chkZone2OperateMonitor = New System.Windows.Forms.CheckBox()
        Me.chkZone2Operate24Hours = New System.Windows.Forms.CheckBox()
        Me.chkZone2Lockout = New System.Windows.Forms.CheckBox()
        Me.cboZone2EntryDelayType = New System.Windows.Forms.ComboBox()
        Me.cboZone2Type = New System.Windows.Forms.ComboBox()
        Me.lblZone2A = New System.Windows.Forms.Label()
        Me.lblZone1B = New System.Windows.Forms.Label()
        Me.chkZone1ReportMultiple = New System.Windows.Forms.CheckBox()
        Me.lblZone1C = New System.Windows.Forms.Label()
        Me.chkZone1OperateDay = New System.Windows.Forms.CheckBox()
        Me.chkZone1ReportRestore = New System.Windows.Forms.CheckBox()
        Me.chkZone1ReportAlarm = New System.Windows.Forms.CheckBox()
        Me.chkZone1OperateMonitor = New System.Windows.Forms.CheckBox()
        Me.chkZone1Operate24Hours = New System.Windows.Forms.CheckBox()
        Me.chkZone1Lockout = New System.Windows.Forms.CheckBox()
        Me.cboZone1EntryDelayType = New System.Windows.Forms.ComboBox()
        Me.cboZone1Type = New System.Windows.Forms.ComboBox()
        Me.lblZone1A = New System.Windows.Forms.Label()
        Me.pnlZoneHeader = New System.Windows.Forms.Panel()
        Me.lblDivider = New System.Windows.Forms.Label()
        Me.lblOperation = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblReport = New System.Windows.Forms.Label()
        Me.lblZoneE = New System.Windows.Forms.Label()
        Me.lblZoneReportAlarm = New System.Windows.Forms.Label()
        Me.lblZoneReportRestore = New System.Windows.Forms.Label()
        Me.lblZoneReportMultiple = New System.Windows.Forms.Label()
        Me.lblZoneOperateDay = New System.Windows.Forms.Label()
        Me.lblZoneOperate24Hours = New System.Windows.Forms.Label()
        Me.lblZoneC = New System.Windows.Forms.Label()
        Me.lblZoneOperateMonitor = New System.Windows.Forms.Label()
        Me.lblZoneLockout = New System.Windows.Forms.Label()
        Me.lblZoneEntryDelayType = New System.Windows.Forms.Label()
        Me.lblZoneType = New System.Windows.Forms.Label()
        Me.lblZone = New System.Windows.Forms.Label()
        Me.picR12Pir = New System.Windows.Forms.PictureBox()
        Me.pnlZoneDetails.SuspendLayout()
        Me.pnlZoneHeader.SuspendLayout()
        CType(Me.picR12Pir, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlZoneDetails
        '
        resources.ApplyResources(Me.pnlZoneDetails, "pnlZoneDetails")
        Me.pnlZoneDetails.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlZoneDetails.Controls.Add(Me.chkZone16ReportMultiple)
        Me.pnlZoneDetails.Controls.Add(Me.lblZone16B)
        Me.pnlZoneDetails.Controls.Add(Me.lblZone16C)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone16OperateDay)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone16ReportRestore)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone16ReportAlarm)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone16OperateMonitor)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone16Operate24Hours)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone16Lockout)
        Me.pnlZoneDetails.Controls.Add(Me.cboZone16EntryDelayType)
        Me.pnlZoneDetails.Controls.Add(Me.cboZone16Type)
        Me.pnlZoneDetails.Controls.Add(Me.lblZone16A)
        Me.pnlZoneDetails.Controls.Add(Me.lblZone15B)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone15ReportMultiple)
        Me.pnlZoneDetails.Controls.Add(Me.lblZone15C)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone15OperateDay)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone15ReportRestore)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone15ReportAlarm)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone15OperateMonitor)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone15Operate24Hours)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone15Lockout)
        Me.pnlZoneDetails.Controls.Add(Me.cboZone15EntryDelayType)
        Me.pnlZoneDetails.Controls.Add(Me.cboZone15Type)
        Me.pnlZoneDetails.Controls.Add(Me.lblZone15A)
        Me.pnlZoneDetails.Controls.Add(Me.lblZone14B)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone14ReportMultiple)
        Me.pnlZoneDetails.Controls.Add(Me.lblZone14C)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone14OperateDay)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone14ReportRestore)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone14ReportAlarm)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone14OperateMonitor)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone14Operate24Hours)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone14Lockout)
        Me.pnlZoneDetails.Controls.Add(Me.cboZone14EntryDelayType)
        Me.pnlZoneDetails.Controls.Add(Me.cboZone14Type)
        Me.pnlZoneDetails.Controls.Add(Me.lblZone14A)
        Me.pnlZoneDetails.Controls.Add(Me.lblZone13B)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone13ReportMultiple)
        Me.pnlZoneDetails.Controls.Add(Me.lblZone13C)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone13OperateDay)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone13ReportRestore)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone13ReportAlarm)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone13OperateMonitor)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone13Operate24Hours)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone13Lockout)
        Me.pnlZoneDetails.Controls.Add(Me.cboZone13EntryDelayType)
        Me.pnlZoneDetails.Controls.Add(Me.cboZone13Type)
        Me.pnlZoneDetails.Controls.Add(Me.lblZone13A)
        Me.pnlZoneDetails.Controls.Add(Me.lblZone12B)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone12ReportMultiple)
        Me.pnlZoneDetails.Controls.Add(Me.lblZone12C)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone12OperateDay)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone12ReportRestore)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone12ReportAlarm)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone12OperateMonitor)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone12Operate24Hours)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone12Lockout)
        Me.pnlZoneDetails.Controls.Add(Me.cboZone12EntryDelayType)
        Me.pnlZoneDetails.Controls.Add(Me.cboZone12Type)
        Me.pnlZoneDetails.Controls.Add(Me.lblZone12A)
        Me.pnlZoneDetails.Controls.Add(Me.lblZone11B)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone11ReportMultiple)
        Me.pnlZoneDetails.Controls.Add(Me.lblZone11C)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone11OperateDay)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone11ReportRestore)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone11ReportAlarm)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone11OperateMonitor)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone11Operate24Hours)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone11Lockout)
        Me.pnlZoneDetails.Controls.Add(Me.cboZone11EntryDelayType)
        Me.pnlZoneDetails.Controls.Add(Me.cboZone11Type)
        Me.pnlZoneDetails.Controls.Add(Me.lblZone11A)
        Me.pnlZoneDetails.Controls.Add(Me.lblZone10B)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone10ReportMultiple)
        Me.pnlZoneDetails.Controls.Add(Me.lblZone10C)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone10OperateDay)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone10ReportRestore)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone10ReportAlarm)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone10OperateMonitor)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone10Operate24Hours)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone10Lockout)
        Me.pnlZoneDetails.Controls.Add(Me.cboZone10EntryDelayType)
        Me.pnlZoneDetails.Controls.Add(Me.cboZone10Type)
        Me.pnlZoneDetails.Controls.Add(Me.lblZone10A)
        Me.pnlZoneDetails.Controls.Add(Me.lblZone9B)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone9ReportMultiple)
        Me.pnlZoneDetails.Controls.Add(Me.lblZone9C)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone9OperateDay)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone9ReportRestore)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone9ReportAlarm)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone9OperateMonitor)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone9Operate24Hours)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone9Lockout)
        Me.pnlZoneDetails.Controls.Add(Me.cboZone9EntryDelayType)
        Me.pnlZoneDetails.Controls.Add(Me.cboZone9Type)
        Me.pnlZoneDetails.Controls.Add(Me.lblZone9A)
        Me.pnlZoneDetails.Controls.Add(Me.lblZone8B)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone8ReportMultiple)
        Me.pnlZoneDetails.Controls.Add(Me.lblZone8C)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone8OperateDay)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone8ReportRestore)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone8ReportAlarm)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone8OperateMonitor)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone8Operate24Hours)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone8Lockout)
        Me.pnlZoneDetails.Controls.Add(Me.cboZone8EntryDelayType)
        Me.pnlZoneDetails.Controls.Add(Me.cboZone8Type)
        Me.pnlZoneDetails.Controls.Add(Me.lblZone8A)
        Me.pnlZoneDetails.Controls.Add(Me.lblZone7B)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone7ReportMultiple)
        Me.pnlZoneDetails.Controls.Add(Me.lblZone7C)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone7OperateDay)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone7ReportRestore)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone7ReportAlarm)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone7OperateMonitor)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone7Operate24Hours)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone7Lockout)
        Me.pnlZoneDetails.Controls.Add(Me.cboZone7EntryDelayType)
        Me.pnlZoneDetails.Controls.Add(Me.cboZone7Type)
        Me.pnlZoneDetails.Controls.Add(Me.lblZone7A)
        Me.pnlZoneDetails.Controls.Add(Me.lblZone6B)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone6ReportMultiple)
        Me.pnlZoneDetails.Controls.Add(Me.lblZone6C)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone6OperateDay)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone6ReportRestore)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone6ReportAlarm)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone6OperateMonitor)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone6Operate24Hours)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone6Lockout)
        Me.pnlZoneDetails.Controls.Add(Me.cboZone6EntryDelayType)
        Me.pnlZoneDetails.Controls.Add(Me.cboZone6Type)
        Me.pnlZoneDetails.Controls.Add(Me.lblZone6A)
        Me.pnlZoneDetails.Controls.Add(Me.lblZone5B)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone5ReportMultiple)
        Me.pnlZoneDetails.Controls.Add(Me.lblZone5C)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone5OperateDay)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone5ReportRestore)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone5ReportAlarm)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone5OperateMonitor)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone5Operate24Hours)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone5Lockout)
        Me.pnlZoneDetails.Controls.Add(Me.cboZone5EntryDelayType)
        Me.pnlZoneDetails.Controls.Add(Me.cboZone5Type)
        Me.pnlZoneDetails.Controls.Add(Me.lblZone5A)
        Me.pnlZoneDetails.Controls.Add(Me.lblZone4B)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone4ReportMultiple)
        Me.pnlZoneDetails.Controls.Add(Me.lblZone4C)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone4OperateDay)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone4ReportRestore)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone4ReportAlarm)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone4OperateMonitor)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone4Operate24Hours)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone4Lockout)
        Me.pnlZoneDetails.Controls.Add(Me.cboZone4EntryDelayType)
        Me.pnlZoneDetails.Controls.Add(Me.cboZone4Type)
        Me.pnlZoneDetails.Controls.Add(Me.lblZone4A)
        Me.pnlZoneDetails.Controls.Add(Me.lblZone3B)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone3ReportMultiple)
        Me.pnlZoneDetails.Controls.Add(Me.lblZone3C)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone3OperateDay)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone3ReportRestore)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone3ReportAlarm)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone3OperateMonitor)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone3Operate24Hours)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone3Lockout)
        Me.pnlZoneDetails.Controls.Add(Me.cboZone3EntryDelayType)
        Me.pnlZoneDetails.Controls.Add(Me.cboZone3Type)
        Me.pnlZoneDetails.Controls.Add(Me.lblZone3A)
        Me.pnlZoneDetails.Controls.Add(Me.lblZone2B)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone2ReportMultiple)
        Me.pnlZoneDetails.Controls.Add(Me.lblZone2C)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone2OperateDay)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone2ReportRestore)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone2ReportAlarm)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone2OperateMonitor)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone2Operate24Hours)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone2Lockout)
        Me.pnlZoneDetails.Controls.Add(Me.cboZone2EntryDelayType)
        Me.pnlZoneDetails.Controls.Add(Me.cboZone2Type)
        Me.pnlZoneDetails.Controls.Add(Me.lblZone2A)
        Me.pnlZoneDetails.Controls.Add(Me.lblZone1B)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone1ReportMultiple)
        Me.pnlZoneDetails.Controls.Add(Me.lblZone1C)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone1OperateDay)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone1ReportRestore)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone1ReportAlarm)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone1OperateMonitor)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone1Operate24Hours)
        Me.pnlZoneDetails.Controls.Add(Me.chkZone1Lockout)
        Me.pnlZoneDetails.Controls.Add(Me.cboZone1EntryDelayType)
        Me.pnlZoneDetails.Controls.Add(Me.cboZone1Type)
        Me.pnlZoneDetails.Controls.Add(Me.lblZone1A)
        Me.pnlZoneDetails.Name = "pnlZoneDetails"
        '
        'chkZone16ReportMultiple
        '
        resources.ApplyResources(Me.chkZone16ReportMultiple, "chkZone16ReportMultiple")
        Me.chkZone16ReportMultiple.Name = "chkZone16ReportMultiple"
        '
        'lblZone16B
        '
        Me.lblZone16B.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone16B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZone16B, "lblZone16B")
        Me.lblZone16B.Name = "lblZone16B"
        '
        'lblZone16C
        '
        Me.lblZone16C.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone16C.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZone16C, "lblZone16C")
        Me.lblZone16C.Name = "lblZone16C"
        '
        'chkZone16OperateDay
        '
        resources.ApplyResources(Me.chkZone16OperateDay, "chkZone16OperateDay")
        Me.chkZone16OperateDay.Name = "chkZone16OperateDay"
        '
        'chkZone16ReportRestore
        '
        resources.ApplyResources(Me.chkZone16ReportRestore, "chkZone16ReportRestore")
        Me.chkZone16ReportRestore.Name = "chkZone16ReportRestore"
        '
        'chkZone16ReportAlarm
        '
        resources.ApplyResources(Me.chkZone16ReportAlarm, "chkZone16ReportAlarm")
        Me.chkZone16ReportAlarm.Name = "chkZone16ReportAlarm"
        '
        'chkZone16OperateMonitor
        '
        resources.ApplyResources(Me.chkZone16OperateMonitor, "chkZone16OperateMonitor")
        Me.chkZone16OperateMonitor.Name = "chkZone16OperateMonitor"
        '
        'chkZone16Operate24Hours
        '
        resources.ApplyResources(Me.chkZone16Operate24Hours, "chkZone16Operate24Hours")
        Me.chkZone16Operate24Hours.Name = "chkZone16Operate24Hours"
        '
        'chkZone16Lockout
        '
        resources.ApplyResources(Me.chkZone16Lockout, "chkZone16Lockout")
        Me.chkZone16Lockout.Name = "chkZone16Lockout"
        '
        'cboZone16EntryDelayType
        '
        resources.ApplyResources(Me.cboZone16EntryDelayType, "cboZone16EntryDelayType")
        Me.cboZone16EntryDelayType.Name = "cboZone16EntryDelayType"
        '
        'cboZone16Type
        '
        resources.ApplyResources(Me.cboZone16Type, "cboZone16Type")
        Me.cboZone16Type.Name = "cboZone16Type"
        '
        'lblZone16A
        '
        Me.lblZone16A.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone16A.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZone16A, "lblZone16A")
        Me.lblZone16A.Name = "lblZone16A"
        '
        'lblZone15B
        '
        Me.lblZone15B.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone15B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZone15B, "lblZone15B")
        Me.lblZone15B.Name = "lblZone15B"
        '
        'chkZone15ReportMultiple
        '
        resources.ApplyResources(Me.chkZone15ReportMultiple, "chkZone15ReportMultiple")
        Me.chkZone15ReportMultiple.Name = "chkZone15ReportMultiple"
        '
        'lblZone15C
        '
        Me.lblZone15C.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone15C.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZone15C, "lblZone15C")
        Me.lblZone15C.Name = "lblZone15C"
        '
        'chkZone15OperateDay
        '
        resources.ApplyResources(Me.chkZone15OperateDay, "chkZone15OperateDay")
        Me.chkZone15OperateDay.Name = "chkZone15OperateDay"
        '
        'chkZone15ReportRestore
        '
        resources.ApplyResources(Me.chkZone15ReportRestore, "chkZone15ReportRestore")
        Me.chkZone15ReportRestore.Name = "chkZone15ReportRestore"
        '
        'chkZone15ReportAlarm
        '
        resources.ApplyResources(Me.chkZone15ReportAlarm, "chkZone15ReportAlarm")
        Me.chkZone15ReportAlarm.Name = "chkZone15ReportAlarm"
        '
        'chkZone15OperateMonitor
        '
        resources.ApplyResources(Me.chkZone15OperateMonitor, "chkZone15OperateMonitor")
        Me.chkZone15OperateMonitor.Name = "chkZone15OperateMonitor"
        '
        'chkZone15Operate24Hours
        '
        resources.ApplyResources(Me.chkZone15Operate24Hours, "chkZone15Operate24Hours")
        Me.chkZone15Operate24Hours.Name = "chkZone15Operate24Hours"
        '
        'chkZone15Lockout
        '
        resources.ApplyResources(Me.chkZone15Lockout, "chkZone15Lockout")
        Me.chkZone15Lockout.Name = "chkZone15Lockout"
        '
        'cboZone15EntryDelayType
        '
        resources.ApplyResources(Me.cboZone15EntryDelayType, "cboZone15EntryDelayType")
        Me.cboZone15EntryDelayType.Name = "cboZone15EntryDelayType"
        '
        'cboZone15Type
        '
        resources.ApplyResources(Me.cboZone15Type, "cboZone15Type")
        Me.cboZone15Type.Name = "cboZone15Type"
        '
        'lblZone15A
        '
        Me.lblZone15A.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone15A.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZone15A, "lblZone15A")
        Me.lblZone15A.Name = "lblZone15A"
        '
        'lblZone14B
        '
        Me.lblZone14B.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone14B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZone14B, "lblZone14B")
        Me.lblZone14B.Name = "lblZone14B"
        '
        'chkZone14ReportMultiple
        '
        resources.ApplyResources(Me.chkZone14ReportMultiple, "chkZone14ReportMultiple")
        Me.chkZone14ReportMultiple.Name = "chkZone14ReportMultiple"
        '
        'lblZone14C
        '
        Me.lblZone14C.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone14C.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZone14C, "lblZone14C")
        Me.lblZone14C.Name = "lblZone14C"
        '
        'chkZone14OperateDay
        '
        resources.ApplyResources(Me.chkZone14OperateDay, "chkZone14OperateDay")
        Me.chkZone14OperateDay.Name = "chkZone14OperateDay"
        '
        'chkZone14ReportRestore
        '
        resources.ApplyResources(Me.chkZone14ReportRestore, "chkZone14ReportRestore")
        Me.chkZone14ReportRestore.Name = "chkZone14ReportRestore"
        '
        'chkZone14ReportAlarm
        '
        resources.ApplyResources(Me.chkZone14ReportAlarm, "chkZone14ReportAlarm")
        Me.chkZone14ReportAlarm.Name = "chkZone14ReportAlarm"
        '
        'chkZone14OperateMonitor
        '
        resources.ApplyResources(Me.chkZone14OperateMonitor, "chkZone14OperateMonitor")
        Me.chkZone14OperateMonitor.Name = "chkZone14OperateMonitor"
        '
        'chkZone14Operate24Hours
        '
        resources.ApplyResources(Me.chkZone14Operate24Hours, "chkZone14Operate24Hours")
        Me.chkZone14Operate24Hours.Name = "chkZone14Operate24Hours"
        '
        'chkZone14Lockout
        '
        resources.ApplyResources(Me.chkZone14Lockout, "chkZone14Lockout")
        Me.chkZone14Lockout.Name = "chkZone14Lockout"
        '
        'cboZone14EntryDelayType
        '
        resources.ApplyResources(Me.cboZone14EntryDelayType, "cboZone14EntryDelayType")
        Me.cboZone14EntryDelayType.Name = "cboZone14EntryDelayType"
        '
        'cboZone14Type
        '
        resources.ApplyResources(Me.cboZone14Type, "cboZone14Type")
        Me.cboZone14Type.Name = "cboZone14Type"
        '
        'lblZone14A
        '
        Me.lblZone14A.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone14A.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZone14A, "lblZone14A")
        Me.lblZone14A.Name = "lblZone14A"
        '
        'lblZone13B
        '
        Me.lblZone13B.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone13B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZone13B, "lblZone13B")
        Me.lblZone13B.Name = "lblZone13B"
        '
        'chkZone13ReportMultiple
        '
        resources.ApplyResources(Me.chkZone13ReportMultiple, "chkZone13ReportMultiple")
        Me.chkZone13ReportMultiple.Name = "chkZone13ReportMultiple"
        '
        'lblZone13C
        '
        Me.lblZone13C.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone13C.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZone13C, "lblZone13C")
        Me.lblZone13C.Name = "lblZone13C"
        '
        'chkZone13OperateDay
        '
        resources.ApplyResources(Me.chkZone13OperateDay, "chkZone13OperateDay")
        Me.chkZone13OperateDay.Name = "chkZone13OperateDay"
        '
        'chkZone13ReportRestore
        '
        resources.ApplyResources(Me.chkZone13ReportRestore, "chkZone13ReportRestore")
        Me.chkZone13ReportRestore.Name = "chkZone13ReportRestore"
        '
        'chkZone13ReportAlarm
        '
        resources.ApplyResources(Me.chkZone13ReportAlarm, "chkZone13ReportAlarm")
        Me.chkZone13ReportAlarm.Name = "chkZone13ReportAlarm"
        '
        'chkZone13OperateMonitor
        '
        resources.ApplyResources(Me.chkZone13OperateMonitor, "chkZone13OperateMonitor")
        Me.chkZone13OperateMonitor.Name = "chkZone13OperateMonitor"
        '
        'chkZone13Operate24Hours
        '
        resources.ApplyResources(Me.chkZone13Operate24Hours, "chkZone13Operate24Hours")
        Me.chkZone13Operate24Hours.Name = "chkZone13Operate24Hours"
        '
        'chkZone13Lockout
        '
        resources.ApplyResources(Me.chkZone13Lockout, "chkZone13Lockout")
        Me.chkZone13Lockout.Name = "chkZone13Lockout"
        '
        'cboZone13EntryDelayType
        '
        resources.ApplyResources(Me.cboZone13EntryDelayType, "cboZone13EntryDelayType")
        Me.cboZone13EntryDelayType.Name = "cboZone13EntryDelayType"
        '
        'cboZone13Type
        '
        resources.ApplyResources(Me.cboZone13Type, "cboZone13Type")
        Me.cboZone13Type.Name = "cboZone13Type"
        '
        'lblZone13A
        '
        Me.lblZone13A.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone13A.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZone13A, "lblZone13A")
        Me.lblZone13A.Name = "lblZone13A"
        '
        'lblZone12B
        '
        Me.lblZone12B.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone12B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZone12B, "lblZone12B")
        Me.lblZone12B.Name = "lblZone12B"
        '
        'chkZone12ReportMultiple
        '
        resources.ApplyResources(Me.chkZone12ReportMultiple, "chkZone12ReportMultiple")
        Me.chkZone12ReportMultiple.Name = "chkZone12ReportMultiple"
        '
        'lblZone12C
        '
        Me.lblZone12C.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone12C.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZone12C, "lblZone12C")
        Me.lblZone12C.Name = "lblZone12C"
        '
        'chkZone12OperateDay
        '
        resources.ApplyResources(Me.chkZone12OperateDay, "chkZone12OperateDay")
        Me.chkZone12OperateDay.Name = "chkZone12OperateDay"
        '
        'chkZone12ReportRestore
        '
        resources.ApplyResources(Me.chkZone12ReportRestore, "chkZone12ReportRestore")
        Me.chkZone12ReportRestore.Name = "chkZone12ReportRestore"
        '
        'chkZone12ReportAlarm
        '
        resources.ApplyResources(Me.chkZone12ReportAlarm, "chkZone12ReportAlarm")
        Me.chkZone12ReportAlarm.Name = "chkZone12ReportAlarm"
        '
        'chkZone12OperateMonitor
        '
        resources.ApplyResources(Me.chkZone12OperateMonitor, "chkZone12OperateMonitor")
        Me.chkZone12OperateMonitor.Name = "chkZone12OperateMonitor"
        '
        'chkZone12Operate24Hours
        '
        resources.ApplyResources(Me.chkZone12Operate24Hours, "chkZone12Operate24Hours")
        Me.chkZone12Operate24Hours.Name = "chkZone12Operate24Hours"
        '
        'chkZone12Lockout
        '
        resources.ApplyResources(Me.chkZone12Lockout, "chkZone12Lockout")
        Me.chkZone12Lockout.Name = "chkZone12Lockout"
        '
        'cboZone12EntryDelayType
        '
        resources.ApplyResources(Me.cboZone12EntryDelayType, "cboZone12EntryDelayType")
        Me.cboZone12EntryDelayType.Name = "cboZone12EntryDelayType"
        '
        'cboZone12Type
        '
        resources.ApplyResources(Me.cboZone12Type, "cboZone12Type")
        Me.cboZone12Type.Name = "cboZone12Type"
        '
        'lblZone12A
        '
        Me.lblZone12A.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone12A.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZone12A, "lblZone12A")
        Me.lblZone12A.Name = "lblZone12A"
        '
        'lblZone11B
        '
        Me.lblZone11B.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone11B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZone11B, "lblZone11B")
        Me.lblZone11B.Name = "lblZone11B"
        '
        'chkZone11ReportMultiple
        '
        resources.ApplyResources(Me.chkZone11ReportMultiple, "chkZone11ReportMultiple")
        Me.chkZone11ReportMultiple.Name = "chkZone11ReportMultiple"
        '
        'lblZone11C
        '
        Me.lblZone11C.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone11C.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZone11C, "lblZone11C")
        Me.lblZone11C.Name = "lblZone11C"
        '
        'chkZone11OperateDay
        '
        resources.ApplyResources(Me.chkZone11OperateDay, "chkZone11OperateDay")
        Me.chkZone11OperateDay.Name = "chkZone11OperateDay"
        '
        'chkZone11ReportRestore
        '
        resources.ApplyResources(Me.chkZone11ReportRestore, "chkZone11ReportRestore")
        Me.chkZone11ReportRestore.Name = "chkZone11ReportRestore"
        '
        'chkZone11ReportAlarm
        '
        resources.ApplyResources(Me.chkZone11ReportAlarm, "chkZone11ReportAlarm")
        Me.chkZone11ReportAlarm.Name = "chkZone11ReportAlarm"
        '
        'chkZone11OperateMonitor
        '
        resources.ApplyResources(Me.chkZone11OperateMonitor, "chkZone11OperateMonitor")
        Me.chkZone11OperateMonitor.Name = "chkZone11OperateMonitor"
        '
        'chkZone11Operate24Hours
        '
        resources.ApplyResources(Me.chkZone11Operate24Hours, "chkZone11Operate24Hours")
        Me.chkZone11Operate24Hours.Name = "chkZone11Operate24Hours"
        '
        'chkZone11Lockout
        '
        resources.ApplyResources(Me.chkZone11Lockout, "chkZone11Lockout")
        Me.chkZone11Lockout.Name = "chkZone11Lockout"
        '
        'cboZone11EntryDelayType
        '
        resources.ApplyResources(Me.cboZone11EntryDelayType, "cboZone11EntryDelayType")
        Me.cboZone11EntryDelayType.Name = "cboZone11EntryDelayType"
        '
        'cboZone11Type
        '
        resources.ApplyResources(Me.cboZone11Type, "cboZone11Type")
        Me.cboZone11Type.Name = "cboZone11Type"
        '
        'lblZone11A
        '
        Me.lblZone11A.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone11A.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZone11A, "lblZone11A")
        Me.lblZone11A.Name = "lblZone11A"
        '
        'lblZone10B
        '
        Me.lblZone10B.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone10B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZone10B, "lblZone10B")
        Me.lblZone10B.Name = "lblZone10B"
        '
        'chkZone10ReportMultiple
        '
        resources.ApplyResources(Me.chkZone10ReportMultiple, "chkZone10ReportMultiple")
        Me.chkZone10ReportMultiple.Name = "chkZone10ReportMultiple"
        '
        'lblZone10C
        '
        Me.lblZone10C.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone10C.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZone10C, "lblZone10C")
        Me.lblZone10C.Name = "lblZone10C"
        '
        'chkZone10OperateDay
        '
        resources.ApplyResources(Me.chkZone10OperateDay, "chkZone10OperateDay")
        Me.chkZone10OperateDay.Name = "chkZone10OperateDay"
        '
        'chkZone10ReportRestore
        '
        resources.ApplyResources(Me.chkZone10ReportRestore, "chkZone10ReportRestore")
        Me.chkZone10ReportRestore.Name = "chkZone10ReportRestore"
        '
        'chkZone10ReportAlarm
        '
        resources.ApplyResources(Me.chkZone10ReportAlarm, "chkZone10ReportAlarm")
        Me.chkZone10ReportAlarm.Name = "chkZone10ReportAlarm"
        '
        'chkZone10OperateMonitor
        '
        resources.ApplyResources(Me.chkZone10OperateMonitor, "chkZone10OperateMonitor")
        Me.chkZone10OperateMonitor.Name = "chkZone10OperateMonitor"
        '
        'chkZone10Operate24Hours
        '
        resources.ApplyResources(Me.chkZone10Operate24Hours, "chkZone10Operate24Hours")
        Me.chkZone10Operate24Hours.Name = "chkZone10Operate24Hours"
        '
        'chkZone10Lockout
        '
        resources.ApplyResources(Me.chkZone10Lockout, "chkZone10Lockout")
        Me.chkZone10Lockout.Name = "chkZone10Lockout"
        '
        'cboZone10EntryDelayType
        '
        resources.ApplyResources(Me.cboZone10EntryDelayType, "cboZone10EntryDelayType")
        Me.cboZone10EntryDelayType.Name = "cboZone10EntryDelayType"
        '
        'cboZone10Type
        '
        resources.ApplyResources(Me.cboZone10Type, "cboZone10Type")
        Me.cboZone10Type.Name = "cboZone10Type"
        '
        'lblZone10A
        '
        Me.lblZone10A.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone10A.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZone10A, "lblZone10A")
        Me.lblZone10A.Name = "lblZone10A"
        '
        'lblZone9B
        '
        Me.lblZone9B.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone9B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZone9B, "lblZone9B")
        Me.lblZone9B.Name = "lblZone9B"
        '
        'chkZone9ReportMultiple
        '
        resources.ApplyResources(Me.chkZone9ReportMultiple, "chkZone9ReportMultiple")
        Me.chkZone9ReportMultiple.Name = "chkZone9ReportMultiple"
        '
        'lblZone9C
        '
        Me.lblZone9C.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone9C.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZone9C, "lblZone9C")
        Me.lblZone9C.Name = "lblZone9C"
        '
        'chkZone9OperateDay
        '
        resources.ApplyResources(Me.chkZone9OperateDay, "chkZone9OperateDay")
        Me.chkZone9OperateDay.Name = "chkZone9OperateDay"
        '
        'chkZone9ReportRestore
        '
        resources.ApplyResources(Me.chkZone9ReportRestore, "chkZone9ReportRestore")
        Me.chkZone9ReportRestore.Name = "chkZone9ReportRestore"
        '
        'chkZone9ReportAlarm
        '
        resources.ApplyResources(Me.chkZone9ReportAlarm, "chkZone9ReportAlarm")
        Me.chkZone9ReportAlarm.Name = "chkZone9ReportAlarm"
        '
        'chkZone9OperateMonitor
        '
        resources.ApplyResources(Me.chkZone9OperateMonitor, "chkZone9OperateMonitor")
        Me.chkZone9OperateMonitor.Name = "chkZone9OperateMonitor"
        '
        'chkZone9Operate24Hours
        '
        resources.ApplyResources(Me.chkZone9Operate24Hours, "chkZone9Operate24Hours")
        Me.chkZone9Operate24Hours.Name = "chkZone9Operate24Hours"
        '
        'chkZone9Lockout
        '
        resources.ApplyResources(Me.chkZone9Lockout, "chkZone9Lockout")
        Me.chkZone9Lockout.Name = "chkZone9Lockout"
        '
        'cboZone9EntryDelayType
        '
        resources.ApplyResources(Me.cboZone9EntryDelayType, "cboZone9EntryDelayType")
        Me.cboZone9EntryDelayType.Name = "cboZone9EntryDelayType"
        '
        'cboZone9Type
        '
        resources.ApplyResources(Me.cboZone9Type, "cboZone9Type")
        Me.cboZone9Type.Name = "cboZone9Type"
        '
        'lblZone9A
        '
        Me.lblZone9A.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone9A.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZone9A, "lblZone9A")
        Me.lblZone9A.Name = "lblZone9A"
        '
        'lblZone8B
        '
        Me.lblZone8B.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone8B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZone8B, "lblZone8B")
        Me.lblZone8B.Name = "lblZone8B"
        '
        'chkZone8ReportMultiple
        '
        resources.ApplyResources(Me.chkZone8ReportMultiple, "chkZone8ReportMultiple")
        Me.chkZone8ReportMultiple.Name = "chkZone8ReportMultiple"
        '
        'lblZone8C
        '
        Me.lblZone8C.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone8C.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZone8C, "lblZone8C")
        Me.lblZone8C.Name = "lblZone8C"
        '
        'chkZone8OperateDay
        '
        resources.ApplyResources(Me.chkZone8OperateDay, "chkZone8OperateDay")
        Me.chkZone8OperateDay.Name = "chkZone8OperateDay"
        '
        'chkZone8ReportRestore
        '
        resources.ApplyResources(Me.chkZone8ReportRestore, "chkZone8ReportRestore")
        Me.chkZone8ReportRestore.Name = "chkZone8ReportRestore"
        '
        'chkZone8ReportAlarm
        '
        resources.ApplyResources(Me.chkZone8ReportAlarm, "chkZone8ReportAlarm")
        Me.chkZone8ReportAlarm.Name = "chkZone8ReportAlarm"
        '
        'chkZone8OperateMonitor
        '
        resources.ApplyResources(Me.chkZone8OperateMonitor, "chkZone8OperateMonitor")
        Me.chkZone8OperateMonitor.Name = "chkZone8OperateMonitor"
        '
        'chkZone8Operate24Hours
        '
        resources.ApplyResources(Me.chkZone8Operate24Hours, "chkZone8Operate24Hours")
        Me.chkZone8Operate24Hours.Name = "chkZone8Operate24Hours"
        '
        'chkZone8Lockout
        '
        resources.ApplyResources(Me.chkZone8Lockout, "chkZone8Lockout")
        Me.chkZone8Lockout.Name = "chkZone8Lockout"
        '
        'cboZone8EntryDelayType
        '
        resources.ApplyResources(Me.cboZone8EntryDelayType, "cboZone8EntryDelayType")
        Me.cboZone8EntryDelayType.Name = "cboZone8EntryDelayType"
        '
        'cboZone8Type
        '
        resources.ApplyResources(Me.cboZone8Type, "cboZone8Type")
        Me.cboZone8Type.Name = "cboZone8Type"
        '
        'lblZone8A
        '
        Me.lblZone8A.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone8A.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZone8A, "lblZone8A")
        Me.lblZone8A.Name = "lblZone8A"
        '
        'lblZone7B
        '
        Me.lblZone7B.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone7B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZone7B, "lblZone7B")
        Me.lblZone7B.Name = "lblZone7B"
        '
        'chkZone7ReportMultiple
        '
        resources.ApplyResources(Me.chkZone7ReportMultiple, "chkZone7ReportMultiple")
        Me.chkZone7ReportMultiple.Name = "chkZone7ReportMultiple"
        '
        'lblZone7C
        '
        Me.lblZone7C.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone7C.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZone7C, "lblZone7C")
        Me.lblZone7C.Name = "lblZone7C"
        '
        'chkZone7OperateDay
        '
        resources.ApplyResources(Me.chkZone7OperateDay, "chkZone7OperateDay")
        Me.chkZone7OperateDay.Name = "chkZone7OperateDay"
        '
        'chkZone7ReportRestore
        '
        resources.ApplyResources(Me.chkZone7ReportRestore, "chkZone7ReportRestore")
        Me.chkZone7ReportRestore.Name = "chkZone7ReportRestore"
        '
        'chkZone7ReportAlarm
        '
        resources.ApplyResources(Me.chkZone7ReportAlarm, "chkZone7ReportAlarm")
        Me.chkZone7ReportAlarm.Name = "chkZone7ReportAlarm"
        '
        'chkZone7OperateMonitor
        '
        resources.ApplyResources(Me.chkZone7OperateMonitor, "chkZone7OperateMonitor")
        Me.chkZone7OperateMonitor.Name = "chkZone7OperateMonitor"
        '
        'chkZone7Operate24Hours
        '
        resources.ApplyResources(Me.chkZone7Operate24Hours, "chkZone7Operate24Hours")
        Me.chkZone7Operate24Hours.Name = "chkZone7Operate24Hours"
        '
        'chkZone7Lockout
        '
        resources.ApplyResources(Me.chkZone7Lockout, "chkZone7Lockout")
        Me.chkZone7Lockout.Name = "chkZone7Lockout"
        '
        'cboZone7EntryDelayType
        '
        resources.ApplyResources(Me.cboZone7EntryDelayType, "cboZone7EntryDelayType")
        Me.cboZone7EntryDelayType.Name = "cboZone7EntryDelayType"
        '
        'cboZone7Type
        '
        resources.ApplyResources(Me.cboZone7Type, "cboZone7Type")
        Me.cboZone7Type.Name = "cboZone7Type"
        '
        'lblZone7A
        '
        Me.lblZone7A.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone7A.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZone7A, "lblZone7A")
        Me.lblZone7A.Name = "lblZone7A"
        '
        'lblZone6B
        '
        Me.lblZone6B.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone6B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZone6B, "lblZone6B")
        Me.lblZone6B.Name = "lblZone6B"
        '
        'chkZone6ReportMultiple
        '
        resources.ApplyResources(Me.chkZone6ReportMultiple, "chkZone6ReportMultiple")
        Me.chkZone6ReportMultiple.Name = "chkZone6ReportMultiple"
        '
        'lblZone6C
        '
        Me.lblZone6C.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone6C.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZone6C, "lblZone6C")
        Me.lblZone6C.Name = "lblZone6C"
        '
        'chkZone6OperateDay
        '
        resources.ApplyResources(Me.chkZone6OperateDay, "chkZone6OperateDay")
        Me.chkZone6OperateDay.Name = "chkZone6OperateDay"
        '
        'chkZone6ReportRestore
        '
        resources.ApplyResources(Me.chkZone6ReportRestore, "chkZone6ReportRestore")
        Me.chkZone6ReportRestore.Name = "chkZone6ReportRestore"
        '
        'chkZone6ReportAlarm
        '
        resources.ApplyResources(Me.chkZone6ReportAlarm, "chkZone6ReportAlarm")
        Me.chkZone6ReportAlarm.Name = "chkZone6ReportAlarm"
        '
        'chkZone6OperateMonitor
        '
        resources.ApplyResources(Me.chkZone6OperateMonitor, "chkZone6OperateMonitor")
        Me.chkZone6OperateMonitor.Name = "chkZone6OperateMonitor"
        '
        'chkZone6Operate24Hours
        '
        resources.ApplyResources(Me.chkZone6Operate24Hours, "chkZone6Operate24Hours")
        Me.chkZone6Operate24Hours.Name = "chkZone6Operate24Hours"
        '
        'chkZone6Lockout
        '
        resources.ApplyResources(Me.chkZone6Lockout, "chkZone6Lockout")
        Me.chkZone6Lockout.Name = "chkZone6Lockout"
        '
        'cboZone6EntryDelayType
        '
        resources.ApplyResources(Me.cboZone6EntryDelayType, "cboZone6EntryDelayType")
        Me.cboZone6EntryDelayType.Name = "cboZone6EntryDelayType"
        '
        'cboZone6Type
        '
        resources.ApplyResources(Me.cboZone6Type, "cboZone6Type")
        Me.cboZone6Type.Name = "cboZone6Type"
        '
        'lblZone6A
        '
        Me.lblZone6A.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone6A.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZone6A, "lblZone6A")
        Me.lblZone6A.Name = "lblZone6A"
        '
        'lblZone5B
        '
        Me.lblZone5B.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone5B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZone5B, "lblZone5B")
        Me.lblZone5B.Name = "lblZone5B"
        '
        'chkZone5ReportMultiple
        '
        resources.ApplyResources(Me.chkZone5ReportMultiple, "chkZone5ReportMultiple")
        Me.chkZone5ReportMultiple.Name = "chkZone5ReportMultiple"
        '
        'lblZone5C
        '
        Me.lblZone5C.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone5C.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZone5C, "lblZone5C")
        Me.lblZone5C.Name = "lblZone5C"
        '
        'chkZone5OperateDay
        '
        resources.ApplyResources(Me.chkZone5OperateDay, "chkZone5OperateDay")
        Me.chkZone5OperateDay.Name = "chkZone5OperateDay"
        '
        'chkZone5ReportRestore
        '
        resources.ApplyResources(Me.chkZone5ReportRestore, "chkZone5ReportRestore")
        Me.chkZone5ReportRestore.Name = "chkZone5ReportRestore"
        '
        'chkZone5ReportAlarm
        '
        resources.ApplyResources(Me.chkZone5ReportAlarm, "chkZone5ReportAlarm")
        Me.chkZone5ReportAlarm.Name = "chkZone5ReportAlarm"
        '
        'chkZone5OperateMonitor
        '
        resources.ApplyResources(Me.chkZone5OperateMonitor, "chkZone5OperateMonitor")
        Me.chkZone5OperateMonitor.Name = "chkZone5OperateMonitor"
        '
        'chkZone5Operate24Hours
        '
        resources.ApplyResources(Me.chkZone5Operate24Hours, "chkZone5Operate24Hours")
        Me.chkZone5Operate24Hours.Name = "chkZone5Operate24Hours"
        '
        'chkZone5Lockout
        '
        resources.ApplyResources(Me.chkZone5Lockout, "chkZone5Lockout")
        Me.chkZone5Lockout.Name = "chkZone5Lockout"
        '
        'cboZone5EntryDelayType
        '
        resources.ApplyResources(Me.cboZone5EntryDelayType, "cboZone5EntryDelayType")
        Me.cboZone5EntryDelayType.Name = "cboZone5EntryDelayType"
        '
        'cboZone5Type
        '
        resources.ApplyResources(Me.cboZone5Type, "cboZone5Type")
        Me.cboZone5Type.Name = "cboZone5Type"
        '
        'lblZone5A
        '
        Me.lblZone5A.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone5A.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZone5A, "lblZone5A")
        Me.lblZone5A.Name = "lblZone5A"
        '
        'lblZone4B
        '
        Me.lblZone4B.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone4B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZone4B, "lblZone4B")
        Me.lblZone4B.Name = "lblZone4B"
        '
        'chkZone4ReportMultiple
        '
        resources.ApplyResources(Me.chkZone4ReportMultiple, "chkZone4ReportMultiple")
        Me.chkZone4ReportMultiple.Name = "chkZone4ReportMultiple"
        '
        'lblZone4C
        '
        Me.lblZone4C.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone4C.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZone4C, "lblZone4C")
        Me.lblZone4C.Name = "lblZone4C"
        '
        'chkZone4OperateDay
        '
        resources.ApplyResources(Me.chkZone4OperateDay, "chkZone4OperateDay")
        Me.chkZone4OperateDay.Name = "chkZone4OperateDay"
        '
        'chkZone4ReportRestore
        '
        resources.ApplyResources(Me.chkZone4ReportRestore, "chkZone4ReportRestore")
        Me.chkZone4ReportRestore.Name = "chkZone4ReportRestore"
        '
        'chkZone4ReportAlarm
        '
        resources.ApplyResources(Me.chkZone4ReportAlarm, "chkZone4ReportAlarm")
        Me.chkZone4ReportAlarm.Name = "chkZone4ReportAlarm"
        '
        'chkZone4OperateMonitor
        '
        resources.ApplyResources(Me.chkZone4OperateMonitor, "chkZone4OperateMonitor")
        Me.chkZone4OperateMonitor.Name = "chkZone4OperateMonitor"
        '
        'chkZone4Operate24Hours
        '
        resources.ApplyResources(Me.chkZone4Operate24Hours, "chkZone4Operate24Hours")
        Me.chkZone4Operate24Hours.Name = "chkZone4Operate24Hours"
        '
        'chkZone4Lockout
        '
        resources.ApplyResources(Me.chkZone4Lockout, "chkZone4Lockout")
        Me.chkZone4Lockout.Name = "chkZone4Lockout"
        '
        'cboZone4EntryDelayType
        '
        resources.ApplyResources(Me.cboZone4EntryDelayType, "cboZone4EntryDelayType")
        Me.cboZone4EntryDelayType.Name = "cboZone4EntryDelayType"
        '
        'cboZone4Type
        '
        resources.ApplyResources(Me.cboZone4Type, "cboZone4Type")
        Me.cboZone4Type.Name = "cboZone4Type"
        '
        'lblZone4A
        '
        Me.lblZone4A.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone4A.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZone4A, "lblZone4A")
        Me.lblZone4A.Name = "lblZone4A"
        '
        'lblZone3B
        '
        Me.lblZone3B.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone3B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZone3B, "lblZone3B")
        Me.lblZone3B.Name = "lblZone3B"
        '
        'chkZone3ReportMultiple
        '
        resources.ApplyResources(Me.chkZone3ReportMultiple, "chkZone3ReportMultiple")
        Me.chkZone3ReportMultiple.Name = "chkZone3ReportMultiple"
        '
        'lblZone3C
        '
        Me.lblZone3C.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone3C.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZone3C, "lblZone3C")
        Me.lblZone3C.Name = "lblZone3C"
        '
        'chkZone3OperateDay
        '
        resources.ApplyResources(Me.chkZone3OperateDay, "chkZone3OperateDay")
        Me.chkZone3OperateDay.Name = "chkZone3OperateDay"
        '
        'chkZone3ReportRestore
        '
        resources.ApplyResources(Me.chkZone3ReportRestore, "chkZone3ReportRestore")
        Me.chkZone3ReportRestore.Name = "chkZone3ReportRestore"
        '
        'chkZone3ReportAlarm
        '
        resources.ApplyResources(Me.chkZone3ReportAlarm, "chkZone3ReportAlarm")
        Me.chkZone3ReportAlarm.Name = "chkZone3ReportAlarm"
        '
        'chkZone3OperateMonitor
        '
        resources.ApplyResources(Me.chkZone3OperateMonitor, "chkZone3OperateMonitor")
        Me.chkZone3OperateMonitor.Name = "chkZone3OperateMonitor"
        '
        'chkZone3Operate24Hours
        '
        resources.ApplyResources(Me.chkZone3Operate24Hours, "chkZone3Operate24Hours")
        Me.chkZone3Operate24Hours.Name = "chkZone3Operate24Hours"
        '
        'chkZone3Lockout
        '
        resources.ApplyResources(Me.chkZone3Lockout, "chkZone3Lockout")
        Me.chkZone3Lockout.Name = "chkZone3Lockout"
        '
        'cboZone3EntryDelayType
        '
        resources.ApplyResources(Me.cboZone3EntryDelayType, "cboZone3EntryDelayType")
        Me.cboZone3EntryDelayType.Name = "cboZone3EntryDelayType"
        '
        'cboZone3Type
        '
        resources.ApplyResources(Me.cboZone3Type, "cboZone3Type")
        Me.cboZone3Type.Name = "cboZone3Type"
        '
        'lblZone3A
        '
        Me.lblZone3A.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone3A.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZone3A, "lblZone3A")
        Me.lblZone3A.Name = "lblZone3A"
        '
        'lblZone2B
        '
        Me.lblZone2B.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone2B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZone2B, "lblZone2B")
        Me.lblZone2B.Name = "lblZone2B"
        '
        'chkZone2ReportMultiple
        '
        resources.ApplyResources(Me.chkZone2ReportMultiple, "chkZone2ReportMultiple")
        Me.chkZone2ReportMultiple.Name = "chkZone2ReportMultiple"
        '
        'lblZone2C
        '
        Me.lblZone2C.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone2C.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZone2C, "lblZone2C")
        Me.lblZone2C.Name = "lblZone2C"
        '
        'chkZone2OperateDay
        '
        resources.ApplyResources(Me.chkZone2OperateDay, "chkZone2OperateDay")
        Me.chkZone2OperateDay.Name = "chkZone2OperateDay"
        '
        'chkZone2ReportRestore
        '
        resources.ApplyResources(Me.chkZone2ReportRestore, "chkZone2ReportRestore")
        Me.chkZone2ReportRestore.Name = "chkZone2ReportRestore"
        '
        'chkZone2ReportAlarm
        '
        resources.ApplyResources(Me.chkZone2ReportAlarm, "chkZone2ReportAlarm")
        Me.chkZone2ReportAlarm.Name = "chkZone2ReportAlarm"
        '
        'chkZone2OperateMonitor
        '
        resources.ApplyResources(Me.chkZone2OperateMonitor, "chkZone2OperateMonitor")
        Me.chkZone2OperateMonitor.Name = "chkZone2OperateMonitor"
        '
        'chkZone2Operate24Hours
        '
        resources.ApplyResources(Me.chkZone2Operate24Hours, "chkZone2Operate24Hours")
        Me.chkZone2Operate24Hours.Name = "chkZone2Operate24Hours"
        '
        'chkZone2Lockout
        '
        resources.ApplyResources(Me.chkZone2Lockout, "chkZone2Lockout")
        Me.chkZone2Lockout.Name = "chkZone2Lockout"
        '
        'cboZone2EntryDelayType
        '
        resources.ApplyResources(Me.cboZone2EntryDelayType, "cboZone2EntryDelayType")
        Me.cboZone2EntryDelayType.Name = "cboZone2EntryDelayType"
        '
        'cboZone2Type
        '
        resources.ApplyResources(Me.cboZone2Type, "cboZone2Type")
        Me.cboZone2Type.Name = "cboZone2Type"
        '
        'lblZone2A
        '
        Me.lblZone2A.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone2A.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZone2A, "lblZone2A")
        Me.lblZone2A.Name = "lblZone2A"
        '
        'lblZone1B
        '
        Me.lblZone1B.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone1B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZone1B, "lblZone1B")
        Me.lblZone1B.Name = "lblZone1B"
        '
        'chkZone1ReportMultiple
        '
        resources.ApplyResources(Me.chkZone1ReportMultiple, "chkZone1ReportMultiple")
        Me.chkZone1ReportMultiple.Name = "chkZone1ReportMultiple"
        '
        'lblZone1C
        '
        Me.lblZone1C.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone1C.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZone1C, "lblZone1C")
        Me.lblZone1C.Name = "lblZone1C"
        '
        'chkZone1OperateDay
        '
        resources.ApplyResources(Me.chkZone1OperateDay, "chkZone1OperateDay")
        Me.chkZone1OperateDay.Name = "chkZone1OperateDay"
        '
        'chkZone1ReportRestore
        '
        resources.ApplyResources(Me.chkZone1ReportRestore, "chkZone1ReportRestore")
        Me.chkZone1ReportRestore.Name = "chkZone1ReportRestore"
        '
        'chkZone1ReportAlarm
        '
        resources.ApplyResources(Me.chkZone1ReportAlarm, "chkZone1ReportAlarm")
        Me.chkZone1ReportAlarm.Name = "chkZone1ReportAlarm"
        '
        'chkZone1OperateMonitor
        '
        resources.ApplyResources(Me.chkZone1OperateMonitor, "chkZone1OperateMonitor")
        Me.chkZone1OperateMonitor.Name = "chkZone1OperateMonitor"
        '
        'chkZone1Operate24Hours
        '
        resources.ApplyResources(Me.chkZone1Operate24Hours, "chkZone1Operate24Hours")
        Me.chkZone1Operate24Hours.Name = "chkZone1Operate24Hours"
        '
        'chkZone1Lockout
        '
        resources.ApplyResources(Me.chkZone1Lockout, "chkZone1Lockout")
        Me.chkZone1Lockout.Name = "chkZone1Lockout"
        '
        'cboZone1EntryDelayType
        '
        resources.ApplyResources(Me.cboZone1EntryDelayType, "cboZone1EntryDelayType")
        Me.cboZone1EntryDelayType.Name = "cboZone1EntryDelayType"
        '
        'cboZone1Type
        '
        resources.ApplyResources(Me.cboZone1Type, "cboZone1Type")
        Me.cboZone1Type.Name = "cboZone1Type"
        '
        'lblZone1A
        '
        Me.lblZone1A.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone1A.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZone1A, "lblZone1A")
        Me.lblZone1A.Name = "lblZone1A"
        '
        'pnlZoneHeader
        '
        resources.ApplyResources(Me.pnlZoneHeader, "pnlZoneHeader")
        Me.pnlZoneHeader.BackColor = System.Drawing.SystemColors.ControlLight
        Me.pnlZoneHeader.Controls.Add(Me.lblDivider)
        Me.pnlZoneHeader.Controls.Add(Me.lblOperation)
        Me.pnlZoneHeader.Controls.Add(Me.Label13)
        Me.pnlZoneHeader.Controls.Add(Me.Label12)
        Me.pnlZoneHeader.Controls.Add(Me.Label11)
        Me.pnlZoneHeader.Controls.Add(Me.Label10)
        Me.pnlZoneHeader.Controls.Add(Me.Label9)
        Me.pnlZoneHeader.Controls.Add(Me.Label8)
        Me.pnlZoneHeader.Controls.Add(Me.Label7)
        Me.pnlZoneHeader.Controls.Add(Me.Label6)
        Me.pnlZoneHeader.Controls.Add(Me.Label5)
        Me.pnlZoneHeader.Controls.Add(Me.Label4)
        Me.pnlZoneHeader.Controls.Add(Me.Label3)
        Me.pnlZoneHeader.Controls.Add(Me.Label2)
        Me.pnlZoneHeader.Controls.Add(Me.Label1)
        Me.pnlZoneHeader.Controls.Add(Me.lblReport)
        Me.pnlZoneHeader.Controls.Add(Me.lblZoneE)
        Me.pnlZoneHeader.Controls.Add(Me.lblZoneReportAlarm)
        Me.pnlZoneHeader.Controls.Add(Me.lblZoneReportRestore)
        Me.pnlZoneHeader.Controls.Add(Me.lblZoneReportMultiple)
        Me.pnlZoneHeader.Controls.Add(Me.lblZoneOperateDay)
        Me.pnlZoneHeader.Controls.Add(Me.lblZoneOperate24Hours)
        Me.pnlZoneHeader.Controls.Add(Me.lblZoneC)
        Me.pnlZoneHeader.Controls.Add(Me.lblZoneOperateMonitor)
        Me.pnlZoneHeader.Controls.Add(Me.lblZoneLockout)
        Me.pnlZoneHeader.Controls.Add(Me.lblZoneEntryDelayType)
        Me.pnlZoneHeader.Controls.Add(Me.lblZoneType)
        Me.pnlZoneHeader.Controls.Add(Me.lblZone)
        Me.pnlZoneHeader.Name = "pnlZoneHeader"
        '
        'lblDivider
        '
        Me.lblDivider.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.lblDivider, "lblDivider")
        Me.lblDivider.Name = "lblDivider"
        '
        'lblOperation
        '
        Me.lblOperation.BackColor = System.Drawing.SystemColors.Control
        Me.lblOperation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblOperation, "lblOperation")
        Me.lblOperation.Name = "lblOperation"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Black
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Black
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Black
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Black
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Black
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Black
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Black
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Black
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Black
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Black
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Black
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Black
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Black
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'lblReport
        '
        Me.lblReport.BackColor = System.Drawing.SystemColors.Control
        Me.lblReport.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblReport, "lblReport")
        Me.lblReport.Name = "lblReport"
        '
        'lblZoneE
        '
        Me.lblZoneE.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZoneE, "lblZoneE")
        Me.lblZoneE.Name = "lblZoneE"
        '
        'lblZoneReportAlarm
        '
        Me.lblZoneReportAlarm.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneReportAlarm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZoneReportAlarm, "lblZoneReportAlarm")
        Me.lblZoneReportAlarm.Name = "lblZoneReportAlarm"
        '
        'lblZoneReportRestore
        '
        Me.lblZoneReportRestore.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneReportRestore.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZoneReportRestore, "lblZoneReportRestore")
        Me.lblZoneReportRestore.Name = "lblZoneReportRestore"
        '
        'lblZoneReportMultiple
        '
        Me.lblZoneReportMultiple.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneReportMultiple.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZoneReportMultiple, "lblZoneReportMultiple")
        Me.lblZoneReportMultiple.Name = "lblZoneReportMultiple"
        '
        'lblZoneOperateDay
        '
        Me.lblZoneOperateDay.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneOperateDay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZoneOperateDay, "lblZoneOperateDay")
        Me.lblZoneOperateDay.Name = "lblZoneOperateDay"
        '
        'lblZoneOperate24Hours
        '
        Me.lblZoneOperate24Hours.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneOperate24Hours.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZoneOperate24Hours, "lblZoneOperate24Hours")
        Me.lblZoneOperate24Hours.Name = "lblZoneOperate24Hours"
        '
        'lblZoneC
        '
        Me.lblZoneC.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZoneC, "lblZoneC")
        Me.lblZoneC.Name = "lblZoneC"
        '
        'lblZoneOperateMonitor
        '
        Me.lblZoneOperateMonitor.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneOperateMonitor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZoneOperateMonitor, "lblZoneOperateMonitor")
        Me.lblZoneOperateMonitor.Name = "lblZoneOperateMonitor"
        '
        'lblZoneLockout
        '
        Me.lblZoneLockout.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneLockout.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZoneLockout, "lblZoneLockout")
        Me.lblZoneLockout.Name = "lblZoneLockout"
        '
        'lblZoneEntryDelayType
        '
        Me.lblZoneEntryDelayType.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneEntryDelayType.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZoneEntryDelayType, "lblZoneEntryDelayType")
        Me.lblZoneEntryDelayType.Name = "lblZoneEntryDelayType"
        '
        'lblZoneType
        '
        Me.lblZoneType.BackColor = System.Drawing.SystemColors.Control
        Me.lblZoneType.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZoneType, "lblZoneType")
        Me.lblZoneType.Name = "lblZoneType"
        '
        'lblZone
        '
        Me.lblZone.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblZone, "lblZone")
        Me.lblZone.Name = "lblZone"
        '
        'picR12Pir
        '
        Me.picR12Pir.Image = My.Resources.Resources.R12
        resources.ApplyResources(Me.picR12Pir, "picR12Pir")
        Me.picR12Pir.Name = "picR12Pir"
        Me.picR12Pir.TabStop = False
        '
        'PageR8_R16Zones
        '
        Me.Controls.Add(Me.picR12Pir)
        Me.Controls.Add(Me.pnlZoneDetails)
        Me.Controls.Add(Me.pnlZoneHeader)
        Me.Name = "PageR8_R16Zones"
        resources.ApplyResources(Me, "$this")
        Me.pnlZoneDetails.ResumeLayout(False)
        Me.pnlZoneHeader.ResumeLayout(False)
        CType(Me.picR12Pir, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
