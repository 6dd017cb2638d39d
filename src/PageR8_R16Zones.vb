Option Explicit On
Partial Public Class PageR8_R16Zones
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Stays Nothing unless a component is added to it, so any code that disposes it has to check
    ''' for Nothing first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Both flags start False and the zone count starts at 0. Code that reads them before they are
    ''' set sees no change, not loaded and no zones.
    ''' </summary>
    Private blnDataChanged As Boolean
    Private blnFormLoaded As Boolean
    ''' <summary>
    ''' Controls exist for sixteen zones only, so a count above 16 has no zone fields to reach.
    ''' </summary>
    Private intNumberOfZones As Integer ' number of zones
    ''' <summary>
    ''' These arrays are Nothing until created with ReDim or an assignment. Indexing one before that
    ''' throws NullReferenceException, and reading Length on it fails the same way.
    ''' </summary>
    Private lblZonesA() As Label        ' A Labels are for Zone type
    Private lblZonesB() As Label        ' B Labels are for Zone entry delay
    Private lblZonesC() As Label        ' C Labels are for Zone Lockout

    ''' <summary>
    ''' Like the label arrays, these start as Nothing. The index base and size are set only where
    ''' each array is created.
    ''' </summary>
    Private cboZoneType() As ComboBox ' ComboBoxes for changing attributes
    Private cboZoneEntryDelayType() As ComboBox

    ''' <summary>
    ''' Seven check-box arrays, one for each of the seven per-zone check boxes: Lockout, the three
    ''' Operate flags (Monitor, 24 Hours, Day) and the three Report flags (Alarm, Restore,
    ''' Multiple).
    ''' </summary>
    Private chkZoneLockout() As CheckBox
    Private chkZoneOperateMonitor() As CheckBox
    Private chkZoneOperate24Hours() As CheckBox
    Private chkZoneOperateDay() As CheckBox
    Private chkZoneReportAlarm() As CheckBox
    Private chkZoneReportRestore() As CheckBox
    Private chkZoneReportMultiple() As CheckBox
End Class
