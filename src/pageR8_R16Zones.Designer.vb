Partial Class PageR8_R16Zones
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        lblZonesA = New System.Windows.Forms.Label(16) {}
        lblZonesB = New System.Windows.Forms.Label(16) {}
        lblZonesC = New System.Windows.Forms.Label(16) {}
        cboZoneType = New System.Windows.Forms.ComboBox(16) {}
        cboZoneEntryDelayType = New System.Windows.Forms.ComboBox(16) {}
        chkZoneLockout = New System.Windows.Forms.CheckBox(16) {}
        chkZoneOperateMonitor = New System.Windows.Forms.CheckBox(16) {}
        chkZoneOperate24Hours = New System.Windows.Forms.CheckBox(16) {}
        chkZoneOperateDay = New System.Windows.Forms.CheckBox(16) {}
        chkZoneReportAlarm = New System.Windows.Forms.CheckBox(16) {}
        chkZoneReportRestore = New System.Windows.Forms.CheckBox(16) {}
        chkZoneReportMultiple = New System.Windows.Forms.CheckBox(16) {}
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents pnlZoneDetails As System.Windows.Forms.Panel
    Friend WithEvents chkZone16ReportMultiple As System.Windows.Forms.CheckBox
    Friend WithEvents lblZone16B As System.Windows.Forms.Label
    Friend WithEvents lblZone16C As System.Windows.Forms.Label
    Friend WithEvents chkZone16OperateDay As System.Windows.Forms.CheckBox
    Friend WithEvents chkZone16ReportRestore As System.Windows.Forms.CheckBox
    Friend WithEvents chkZone16ReportAlarm As System.Windows.Forms.CheckBox
    Friend WithEvents chkZone16OperateMonitor As System.Windows.Forms.CheckBox
    Friend WithEvents chkZone16Operate24Hours As System.Windows.Forms.CheckBox
    Friend WithEvents chkZone16Lockout As System.Windows.Forms.CheckBox
    Friend WithEvents cboZone16EntryDelayType As System.Windows.Forms.ComboBox
    Friend WithEvents cboZone16Type As System.Windows.Forms.ComboBox
    Friend WithEvents lblZone16A As System.Windows.Forms.Label
    Friend WithEvents lblZone15B As System.Windows.Forms.Label
    Friend WithEvents chkZone15ReportMultiple As System.Windows.Forms.CheckBox
    Friend WithEvents lblZone15C As System.Windows.Forms.Label
    Friend WithEvents chkZone15OperateDay As System.Windows.Forms.CheckBox
    Friend WithEvents chkZone15ReportRestore As System.Windows.Forms.CheckBox
    Friend WithEvents chkZone15ReportAlarm As System.Windows.Forms.CheckBox
    Friend WithEvents chkZone15OperateMonitor As System.Windows.Forms.CheckBox
    Friend WithEvents chkZone15Operate24Hours As System.Windows.Forms.CheckBox
    Friend WithEvents chkZone15Lockout As System.Windows.Forms.CheckBox
    Friend WithEvents cboZone15EntryDelayType As System.Windows.Forms.ComboBox
    Friend WithEvents cboZone15Type As System.Windows.Forms.ComboBox
    Friend WithEvents lblZone15A As System.Windows.Forms.Label
    Friend WithEvents lblZone14B As System.Windows.Forms.Label
    Friend WithEvents chkZone14ReportMultiple As System.Windows.Forms.CheckBox
    Friend WithEvents lblZone14C As System.Windows.Forms.Label
    Friend WithEvents chkZone14OperateDay As System.Windows.Forms.CheckBox
    Friend WithEvents chkZone14ReportRestore As System.Windows.Forms.CheckBox
    Friend WithEvents chkZone14ReportAlarm As System.Windows.Forms.CheckBox
    Friend WithEvents chkZone14OperateMonitor As System.Windows.Forms.CheckBox
    Friend WithEvents chkZone14Operate24Hours As System.Windows.Forms.CheckBox
    Friend WithEvents chkZone14Lockout As System.Windows.Forms.CheckBox
    Friend WithEvents cboZone14EntryDelayType As System.Windows.Forms.ComboBox
    Friend WithEvents cboZone14Type As System.Windows.Forms.ComboBox
    Friend WithEvents lblZone14A As System.Windows.Forms.Label
    Friend WithEvents lblZone13B As System.Windows.Forms.Label
    Friend WithEvents chkZone13ReportMultiple As System.Windows.Forms.CheckBox
    Friend WithEvents lblZone13C As System.Windows.Forms.Label
    Friend WithEvents chkZone13OperateDay As System.Windows.Forms.CheckBox
    Friend WithEvents chkZone13ReportRestore As System.Windows.Forms.CheckBox
    Friend WithEvents chkZone13ReportAlarm As System.Windows.Forms.CheckBox
    Friend WithEvents chkZone13OperateMonitor As System.Windows.Forms.CheckBox
    Friend WithEvents chkZone13Operate24Hours As System.Windows.Forms.CheckBox
    Friend WithEvents chkZone13Lockout As System.Windows.Forms.CheckBox
    Friend WithEvents cboZone13EntryDelayType As System.Windows.Forms.ComboBox
    Friend WithEvents cboZone13Type As System.Windows.Forms.ComboBox
    Friend WithEvents lblZone13A As System.Windows.Forms.Label
    Friend WithEvents lblZone12B As System.Windows.Forms.Label
    Friend WithEvents chkZone12ReportMultiple As System.Windows.Forms.CheckBox
    Friend WithEvents lblZone12C As System.Windows.Forms.Label
    Friend WithEvents chkZone12OperateDay As System.Windows.Forms.CheckBox
    Friend WithEvents chkZone12ReportRestore As System.Windows.Forms.CheckBox
    Friend WithEvents chkZone12ReportAlarm As System.Windows.Forms.CheckBox
    Friend WithEvents chkZone12OperateMonitor As System.Windows.Forms.CheckBox
    Friend WithEvents chkZone12Operate24Hours As System.Windows.Forms.CheckBox
    Friend WithEvents chkZone12Lockout As System.Windows.Forms.CheckBox
    Friend WithEvents cboZone12EntryDelayType As System.Windows.Forms.ComboBox
    Friend WithEvents cboZone12Type As System.Windows.Forms.ComboBox
    Friend WithEvents lblZone12A As System.Windows.Forms.Label
    Friend WithEvents lblZone11B As System.Windows.Forms.Label
    Friend WithEvents chkZone11ReportMultiple As System.Windows.Forms.CheckBox
    Friend WithEvents lblZone11C As System.Windows.Forms.Label
    Friend WithEvents chkZone11OperateDay As System.Windows.Forms.CheckBox
    Friend WithEvents chkZone11ReportRestore As System.Windows.Forms.CheckBox
    Friend WithEvents chkZone11ReportAlarm As System.Windows.Forms.CheckBox
    Friend WithEvents chkZone11OperateMonitor As System.Windows.Forms.CheckBox
    Friend WithEvents chkZone11Operate24Hours As System.Windows.Forms.CheckBox
End Class
