' Builds and runs an eight-zone settings grid for one customer. The constructor creates one row
' per zone with labels, three drop-down lists and fifteen check boxes. The Load event fills the
' lists, loads each zone's row from tblEco8Zones and tints the fields that are flagged as changed.
' Every input control's Validated event only sets a shared dirty flag, and SaveFormData forces
' pending validation and then writes all zones back only when that flag is set. The zone count set
' in the constructor sizes every per-zone array, each indexed 1 to 8 with slot 0 unused, while the
' layout and scroll handlers keep the grid at a minimum size and scroll it inside the form.
Option Explicit On
Option Strict On
Imports System.Data.OleDb

Public Class pageEco8Zones

  ''' <summary>
  ''' Field initializers run before this body, so CreatePageControls replaces the 600 default of
  ''' intMinimumPanelHeight. It must run here so the zone arrays exist before the Load event uses
  ''' them.
  ''' </summary>
  Public Sub New()
    MyBase.New()

    'This call is required by the Windows Form Designer.
    InitializeComponent()

    'Create the per zone controls
    CreatePageControls()
  End Sub

#Region " Dynamic Page Controls "

  ''' <summary>
  ''' Scratch references reused for each new combo and check box, so after construction they hold
  ''' the last ones made. Events are wired with AddHandler on the array slots, not through these
  ''' WithEvents fields.
  ''' </summary>
  Friend WithEvents cboComboBox As System.Windows.Forms.ComboBox
  Friend WithEvents chkCheckBox As System.Windows.Forms.CheckBox

  ''' <summary>
  ''' Builds one row per zone inside pnlDetails with 5 zone labels, 3 combos and 15 check boxes,
  ''' which is 23 controls per row and 184 for eight zones. Each control is stored in its field's
  ''' array at the zone index, so later loops can reach a control by zone number.
  ''' </summary>
  Private Sub CreatePageControls()
    ' Check boxes are 16 pixels square and placed 2 pixels below the row top, so they sit centred
    ' in the 20-pixel row height the labels use.
    Const intCheckBoxSize As Integer = 16
    Const intDropDownHeight As Integer = 21

    ' Must be set before the ReDim lines, which size every array to 9 slots (0 to 8). Slot 0 is
    ' never filled because every loop runs from 1, and Load also reads this value to size
    ' strZoneIdCode.
    intNumberOfZones = 8

    ' Set up the dynamic controls
    ReDim lblZonesA(intNumberOfZones)
    ReDim lblZonesB(intNumberOfZones)
    ReDim lblZonesC(intNumberOfZones)
    ReDim lblZonesD(intNumberOfZones)
    ReDim lblZonesE(intNumberOfZones)
    ReDim cboZoneType(intNumberOfZones)
    ReDim cboZoneVibrationSensitivityValue(intNumberOfZones)
    ReDim cboZoneEntryDelayType(intNumberOfZones)
    ReDim chkZoneTwoTrigger(intNumberOfZones)
    ReDim chkZoneLockout(intNumberOfZones)
    ReDim chkZoneOperateArea1(intNumberOfZones)
    ReDim chkZoneOperateArea2(intNumberOfZones)
    ReDim chkZoneOperateMonitor(intNumberOfZones)
    ReDim chkZoneOperate24Hours(intNumberOfZones)
    ReDim chkZoneOperateDay(intNumberOfZones)
    ReDim chkZoneOutputReset(intNumberOfZones)
    ReDim chkZoneOutputStrobe(intNumberOfZones)
    ReDim chkZoneOutputSonalert(intNumberOfZones)
    ReDim chkZoneOutputSiren(intNumberOfZones)
    ReDim chkZoneOutputAuxilary2(intNumberOfZones)
    ReDim chkZoneReportAlarm(intNumberOfZones)
    ReDim chkZoneReportRestore(intNumberOfZones)
    ReDim chkZoneReportMultiple(intNumberOfZones)

    ' Layout is suspended while the 184 controls are added and resumed once after the loop.
    pnlDetails.SuspendLayout()

    ' Rows are 24 pixels apart starting at y=4, so zone 1 sits at 4 and zone 8 at 4+7*24=172. The
    ' last 20-pixel row therefore ends at 192, inside the 220-pixel minimum height set after the
    ' loop.
    For i As Integer = 1 To intNumberOfZones
      ' Set up y location
      Dim intRowLocation As Integer = (i - 1) * 24 + 4

      'lblZonesA
      lblLabel = New Label
      lblLabel.BackColor = System.Drawing.SystemColors.Control
      lblLabel.Location = New Point(10, intRowLocation)
      ' Names embed the zone number and a suffix, e.g. zone 3 gets lblZone3A through lblZone3E, so
      ' names stay unique across rows.
      lblLabel.Name = "lblZone" + i.ToString + "A"
      lblLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
      lblLabel.Size = New Size(50, 20)
      lblLabel.TabIndex = 0
      lblLabel.Text = "Zone " + i.ToString
      lblLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      ' The array slot keeps the label, so the next New Label can safely reuse the scratch
      ' variable.
      lblZonesA(i) = lblLabel
      pnlDetails.Controls.Add(lblLabel)

      'cboZone Type
      cboComboBox = New ComboBox
      cboComboBox.Location = New Point(70, intRowLocation)
      ' DropDownList allows only listed items, and every item added by FillComboBoxes is a
      ' ListItemNumeric, so SelectedItem is either one of those or Nothing.
      cboComboBox.DropDownStyle = ComboBoxStyle.DropDownList
      cboComboBox.Name = "cboZone" + i.ToString + "Type"
      cboComboBox.Size = New Size(120, intDropDownHeight)
      ' The zone number is kept in Tag on the combos only. The check boxes get no Tag, and nothing
      ' in this class reads Tag back.
      cboComboBox.Tag = i
      cboComboBox.TabIndex = 0
      cboZoneType(i) = cboComboBox
      pnlDetails.Controls.Add(cboComboBox)
      ' Validated fires when focus leaves the control after validation, whether or not the value
      ' changed, so merely visiting a control marks the page dirty.
      AddHandler cboZoneType(i).Validated, AddressOf ControlValidated

      'cboZoneVibrationSensitivityValue
      cboComboBox = New ComboBox
      cboComboBox.DropDownStyle = ComboBoxStyle.DropDownList
      cboComboBox.Location = New Point(200, intRowLocation)
      ' The vibration list has nine items, so allowing ten visible rows shows the whole list
      ' without scrolling.
      cboComboBox.MaxDropDownItems = 10
      cboComboBox.Name = "cboZone" + i.ToString + "VibrationSensitivityValue"
      cboComboBox.Size = New Size(150, intDropDownHeight)
      cboComboBox.Tag = i
      cboComboBox.TabIndex = 0
      cboZoneVibrationSensitivityValue(i) = cboComboBox
      pnlDetails.Controls.Add(cboComboBox)
      AddHandler cboZoneVibrationSensitivityValue(i).Validated, AddressOf ControlValidated

      'cboZoneEntryDelayType
      cboComboBox = New ComboBox
      cboComboBox.Location = New Point(360, intRowLocation)
      cboComboBox.DropDownStyle = ComboBoxStyle.DropDownList
      cboComboBox.Name = "cboZone" + i.ToString + "EntryDelayType"
      cboComboBox.Size = New Size(120, intDropDownHeight)
      cboComboBox.Tag = i
      cboComboBox.TabIndex = 0
      cboZoneEntryDelayType(i) = cboComboBox
      pnlDetails.Controls.Add(cboComboBox)
      AddHandler cboZoneEntryDelayType(i).Validated, AddressOf ControlValidated

      'chkZoneTwoTrigger
      chkCheckBox = New System.Windows.Forms.CheckBox
      chkCheckBox.CheckAlign = ContentAlignment.MiddleCenter
      ' Check box columns step by 20 within each group (490 and 510; 600 to 680; 770 to 850; 940
      ' to 980), and the header paint code draws its thick guide lines at each column plus 8.
      chkCheckBox.Location = New Point(490, intRowLocation + 2)
      chkCheckBox.Name = "chkZone" + i.ToString + "TwoTrigger"
      chkCheckBox.Size = New Size(intCheckBoxSize, intCheckBoxSize)
      chkCheckBox.TabIndex = 0
      chkCheckBox.FlatStyle = FlatStyle.Standard
      chkZoneTwoTrigger(i) = chkCheckBox
      pnlDetails.Controls.Add(chkCheckBox)
      AddHandler chkZoneTwoTrigger(i).Validated, AddressOf ControlValidated

      'chkZoneLockout
      chkCheckBox = New System.Windows.Forms.CheckBox
      chkCheckBox.CheckAlign = ContentAlignment.MiddleCenter
      chkCheckBox.Location = New Point(510, intRowLocation + 2)
      chkCheckBox.Name = "chkZone" + i.ToString + "Lockout"
      chkCheckBox.Size = New Size(intCheckBoxSize, intCheckBoxSize)
      chkCheckBox.TabIndex = 0
      chkCheckBox.FlatStyle = FlatStyle.Standard
      chkZoneLockout(i) = chkCheckBox
      pnlDetails.Controls.Add(chkCheckBox)
      AddHandler chkZoneLockout(i).Validated, AddressOf ControlValidated

      'lblZonesB
      lblLabel = New Label
      lblLabel.BackColor = System.Drawing.SystemColors.Control
      ' The repeated zone labels at x 540, 710, 880 and 1010 each start a check box group, so the
      ' zone number stays visible across the wide row.
      lblLabel.Location = New Point(540, intRowLocation)
      lblLabel.Name = "lblZone" + i.ToString + "B"
      lblLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
      lblLabel.Size = New Size(50, 20)
      lblLabel.TabIndex = 0
      lblLabel.Text = "Zone " + i.ToString
      lblLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      lblZonesB(i) = lblLabel
      pnlDetails.Controls.Add(lblLabel)

      'chkZoneOperateArea1
      chkCheckBox = New System.Windows.Forms.CheckBox
      chkCheckBox.CheckAlign = ContentAlignment.MiddleCenter
      chkCheckBox.Location = New Point(600, intRowLocation + 2)
      chkCheckBox.Name = "chkZone" + i.ToString + "OperateArea1"
      chkCheckBox.Size = New Size(intCheckBoxSize, intCheckBoxSize)
      chkCheckBox.TabIndex = 0
      chkCheckBox.FlatStyle = FlatStyle.Standard
      chkZoneOperateArea1(i) = chkCheckBox
      pnlDetails.Controls.Add(chkCheckBox)
      AddHandler chkZoneOperateArea1(i).Validated, AddressOf ControlValidated

      'chkZoneOperateArea2
      chkCheckBox = New System.Windows.Forms.CheckBox
      chkCheckBox.CheckAlign = ContentAlignment.MiddleCenter
      chkCheckBox.Location = New Point(620, intRowLocation + 2)
      chkCheckBox.Name = "chkZone" + i.ToString + "OperateArea2"
      chkCheckBox.Size = New Size(intCheckBoxSize, intCheckBoxSize)
      chkCheckBox.TabIndex = 0
      chkCheckBox.FlatStyle = FlatStyle.Standard
      chkZoneOperateArea2(i) = chkCheckBox
      pnlDetails.Controls.Add(chkCheckBox)
      AddHandler chkZoneOperateArea2(i).Validated, AddressOf ControlValidated

      'chkZoneOperateMonitor
      chkCheckBox = New System.Windows.Forms.CheckBox
      chkCheckBox.CheckAlign = ContentAlignment.MiddleCenter
      chkCheckBox.Location = New Point(640, intRowLocation + 2)
      chkCheckBox.Name = "chkZone" + i.ToString + "OperateMonitor"
      chkCheckBox.Size = New Size(intCheckBoxSize, intCheckBoxSize)
      chkCheckBox.TabIndex = 0
      chkCheckBox.FlatStyle = FlatStyle.Standard
      chkZoneOperateMonitor(i) = chkCheckBox
      pnlDetails.Controls.Add(chkCheckBox)
      AddHandler chkZoneOperateMonitor(i).Validated, AddressOf ControlValidated

      'chkZoneOperate24Hours
      chkCheckBox = New System.Windows.Forms.CheckBox
      chkCheckBox.CheckAlign = ContentAlignment.MiddleCenter
      chkCheckBox.Location = New Point(660, intRowLocation + 2)
      chkCheckBox.Name = "chkZone" + i.ToString + "Operate24Hours"
      chkCheckBox.Size = New Size(intCheckBoxSize, intCheckBoxSize)
      chkCheckBox.TabIndex = 0
      chkCheckBox.FlatStyle = FlatStyle.Standard
      chkZoneOperate24Hours(i) = chkCheckBox
      pnlDetails.Controls.Add(chkCheckBox)
      AddHandler chkZoneOperate24Hours(i).Validated, AddressOf ControlValidated

      'chkZoneOperateDay
      chkCheckBox = New System.Windows.Forms.CheckBox
      chkCheckBox.CheckAlign = ContentAlignment.MiddleCenter
      chkCheckBox.Location = New Point(680, intRowLocation + 2)
      chkCheckBox.Name = "chkZone" + i.ToString + "OperateDay"
      chkCheckBox.Size = New Size(intCheckBoxSize, intCheckBoxSize)
      chkCheckBox.TabIndex = 0
      chkCheckBox.FlatStyle = FlatStyle.Standard
      chkZoneOperateDay(i) = chkCheckBox
      pnlDetails.Controls.Add(chkCheckBox)
      AddHandler chkZoneOperateDay(i).Validated, AddressOf ControlValidated

      'lblZonesC
      lblLabel = New Label
      lblLabel.BackColor = System.Drawing.SystemColors.Control
      lblLabel.Location = New Point(710, intRowLocation)
      lblLabel.Name = "lblZone" + i.ToString + "C"
      lblLabel.Size = New Size(50, 20)
      lblLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
      lblLabel.TabIndex = 0
      lblLabel.Text = "Zone " + i.ToString
      lblLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      lblZonesC(i) = lblLabel
      pnlDetails.Controls.Add(lblLabel)

      'chkZoneOutputReset
      chkCheckBox = New System.Windows.Forms.CheckBox
      chkCheckBox.CheckAlign = ContentAlignment.MiddleCenter
      chkCheckBox.Location = New Point(770, intRowLocation + 2)
      chkCheckBox.Name = "chkZone" + i.ToString + "OutputReset"
      chkCheckBox.Size = New Size(intCheckBoxSize, intCheckBoxSize)
      chkCheckBox.TabIndex = 0
      chkCheckBox.FlatStyle = FlatStyle.Standard
      chkZoneOutputReset(i) = chkCheckBox
      pnlDetails.Controls.Add(chkCheckBox)
      AddHandler chkZoneOutputReset(i).Validated, AddressOf ControlValidated

      'chkZoneOutputStrobe
      chkCheckBox = New System.Windows.Forms.CheckBox
      chkCheckBox.CheckAlign = ContentAlignment.MiddleCenter
      chkCheckBox.Location = New Point(790, intRowLocation + 2)
      chkCheckBox.Name = "chkZone" + i.ToString + "OutputStrobe"
      chkCheckBox.Size = New Size(intCheckBoxSize, intCheckBoxSize)
      chkCheckBox.TabIndex = 0
      chkCheckBox.FlatStyle = FlatStyle.Standard
      chkZoneOutputStrobe(i) = chkCheckBox
      pnlDetails.Controls.Add(chkCheckBox)
      AddHandler chkZoneOutputStrobe(i).Validated, AddressOf ControlValidated

      'chkZoneOutputSonalert
      chkCheckBox = New System.Windows.Forms.CheckBox
      chkCheckBox.CheckAlign = ContentAlignment.MiddleCenter
      chkCheckBox.Location = New Point(810, intRowLocation + 2)
      chkCheckBox.Name = "chkZone" + i.ToString + "OutputSonalert"
      chkCheckBox.Size = New Size(intCheckBoxSize, intCheckBoxSize)
      chkCheckBox.TabIndex = 0
      chkCheckBox.FlatStyle = FlatStyle.Standard
      chkZoneOutputSonalert(i) = chkCheckBox
      pnlDetails.Controls.Add(chkCheckBox)
      AddHandler chkZoneOutputSonalert(i).Validated, AddressOf ControlValidated

      'chkZoneOutputSiren
      chkCheckBox = New System.Windows.Forms.CheckBox
      chkCheckBox.CheckAlign = ContentAlignment.MiddleCenter
      chkCheckBox.Location = New Point(830, intRowLocation + 2)
      chkCheckBox.Name = "chkZone" + i.ToString + "OutputSiren"
      chkCheckBox.Size = New Size(intCheckBoxSize, intCheckBoxSize)
      chkCheckBox.TabIndex = 0
      chkCheckBox.FlatStyle = FlatStyle.Standard
      chkZoneOutputSiren(i) = chkCheckBox
      pnlDetails.Controls.Add(chkCheckBox)
      AddHandler chkZoneOutputSiren(i).Validated, AddressOf ControlValidated

      'chkZoneOutputAuxilary2
      chkCheckBox = New System.Windows.Forms.CheckBox
      chkCheckBox.CheckAlign = ContentAlignment.MiddleCenter
      chkCheckBox.Location = New Point(850, intRowLocation + 2)
      chkCheckBox.Name = "chkZone" + i.ToString + "OutputAuxilary2"
      chkCheckBox.Size = New Size(intCheckBoxSize, intCheckBoxSize)
      chkCheckBox.TabIndex = 0
      chkCheckBox.FlatStyle = FlatStyle.Standard
      chkZoneOutputAuxilary2(i) = chkCheckBox
      pnlDetails.Controls.Add(chkCheckBox)
      AddHandler chkZoneOutputAuxilary2(i).Validated, AddressOf ControlValidated

      'lblZonesD
      lblLabel = New Label
      lblLabel.BackColor = System.Drawing.SystemColors.Control
      lblLabel.Location = New Point(880, intRowLocation)
      lblLabel.Name = "lblZone" + i.ToString + "D"
      lblLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
      lblLabel.Size = New Size(50, 20)
      lblLabel.TabIndex = 0
      lblLabel.Text = "Zone " + i.ToString
      lblLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      lblZonesD(i) = lblLabel
      pnlDetails.Controls.Add(lblLabel)

      'chkZoneReportAlarm
      chkCheckBox = New System.Windows.Forms.CheckBox
      chkCheckBox.CheckAlign = ContentAlignment.MiddleCenter
      chkCheckBox.Location = New Point(940, intRowLocation + 2)
      chkCheckBox.Name = "chkZone" + i.ToString + "ReportAlarm"
      chkCheckBox.Size = New Size(intCheckBoxSize, intCheckBoxSize)
      chkCheckBox.TabIndex = 0
      chkCheckBox.FlatStyle = FlatStyle.Standard
      chkZoneReportAlarm(i) = chkCheckBox
      pnlDetails.Controls.Add(chkCheckBox)
      AddHandler chkZoneReportAlarm(i).Validated, AddressOf ControlValidated

      'chkZoneReportRestore
      chkCheckBox = New System.Windows.Forms.CheckBox
      chkCheckBox.CheckAlign = ContentAlignment.MiddleCenter
      chkCheckBox.Location = New Point(960, intRowLocation + 2)
      chkCheckBox.Name = "chkZone" + i.ToString + "ReportRestore"
      chkCheckBox.Size = New Size(intCheckBoxSize, intCheckBoxSize)
      chkCheckBox.TabIndex = 0
      chkCheckBox.FlatStyle = FlatStyle.Standard
      chkZoneReportRestore(i) = chkCheckBox
      pnlDetails.Controls.Add(chkCheckBox)
      AddHandler chkZoneReportRestore(i).Validated, AddressOf ControlValidated

      'chkZoneReportMultiple
      chkCheckBox = New System.Windows.Forms.CheckBox
      chkCheckBox.CheckAlign = ContentAlignment.MiddleCenter
      chkCheckBox.Location = New Point(980, intRowLocation + 2)
      chkCheckBox.Name = "chkZone" + i.ToString + "ReportMultiple"
      chkCheckBox.Size = New Size(intCheckBoxSize, intCheckBoxSize)
      chkCheckBox.TabIndex = 0
      chkCheckBox.FlatStyle = FlatStyle.Standard
      chkZoneReportMultiple(i) = chkCheckBox
      pnlDetails.Controls.Add(chkCheckBox)
      AddHandler chkZoneReportMultiple(i).Validated, AddressOf ControlValidated

      'lblZonesE
      lblLabel = New Label
      lblLabel.BackColor = System.Drawing.SystemColors.Control
      ' This rightmost label ends at x 1060, inside the 1100-pixel minimum panel width that
      ' Form_Layout keeps.
      lblLabel.Location = New Point(1010, intRowLocation)
      lblLabel.Name = "lblZone" + i.ToString + "E"
      lblLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
      lblLabel.Size = New Size(50, 20)
      lblLabel.TabIndex = 0
      lblLabel.Text = "Zone " + i.ToString
      lblLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      lblZonesE(i) = lblLabel
      pnlDetails.Controls.Add(lblLabel)
    Next

    ' Set the minimum height of the panel
    intMinimumPanelHeight = 220

    ' Pairs with the SuspendLayout above, so the panel lays out all new controls in a single pass
    ' here.
    pnlDetails.ResumeLayout()
  End Sub

#End Region

#Region " Page Elements "

  ''' <summary>
  ''' Below these sizes Form_Layout shows scroll bars. The height default is replaced by 220 during
  ''' construction.
  ''' </summary>
  Private intMinimumPanelWidth As Integer = 1100
  Private intMinimumPanelHeight As Integer = 600
  ''' <summary>
  ''' Set by any control's Validated event and cleared by SaveFormData; it alone decides whether
  ''' UpdateDatabase runs.
  ''' </summary>
  Private blnDataChanged As Boolean
  ''' <summary>
  ''' Stays False until Load, so a RefreshFormData call made earlier returns without touching the
  ''' database or the still-empty combos.
  ''' </summary>
  Private blnFormLoaded As Boolean
  Private intNumberOfZones As Integer
  ''' <summary>
  ''' Zone id codes read from the database, indexed by zone number. The array is sized in Load, and
  ''' a zone with no row keeps Nothing.
  ''' </summary>
  Private strZoneIdCode() As String
  ''' <summary>
  ''' Per-zone control arrays, each indexed 1 to intNumberOfZones, with slot 0 left Nothing.
  ''' </summary>
  Friend lblZonesA() As Label
  Friend lblZonesB() As Label
  Friend lblZonesC() As Label
  Friend lblZonesD() As Label
  Friend lblZonesE() As Label
  Friend cboZoneType() As ComboBox
  Friend cboZoneVibrationSensitivityValue() As ComboBox
  Friend cboZoneEntryDelayType() As ComboBox
  Friend chkZoneTwoTrigger() As CheckBox
  Friend chkZoneLockout() As CheckBox
  Friend chkZoneOperateArea1() As CheckBox
  Friend chkZoneOperateArea2() As CheckBox
  Friend chkZoneOperateMonitor() As CheckBox
  Friend chkZoneOperate24Hours() As CheckBox
  Friend chkZoneOperateDay() As CheckBox
  Friend chkZoneOutputReset() As CheckBox
  Friend chkZoneOutputStrobe() As CheckBox
  Friend chkZoneOutputSonalert() As CheckBox
  Friend chkZoneOutputSiren() As CheckBox
  Friend chkZoneOutputAuxilary2() As CheckBox
  Friend chkZoneReportAlarm() As CheckBox
  Friend chkZoneReportRestore() As CheckBox
  Friend chkZoneReportMultiple() As CheckBox

  ''' <summary>
  ''' Scratch reference used while building labels; it ends up holding zone 8's E label.
  ''' </summary>
  Friend lblLabel As Label

#End Region

#Region "Form Events"

  ''' <summary>
  ''' The order matters here. blnFormLoaded must be True before RefreshFormData, or that method
  ''' exits at once, and the combos must be filled before RefreshFormData passes stored values to
  ''' FindComboItem.
  ''' </summary>
  Private Sub pageEco8Zones_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ReDim strZoneIdCode(intNumberOfZones)
    Dim bmpThumbnail As Bitmap
    ' The cast returns the image the picture box already shows, and MakeTransparent with no
    ' argument uses that bitmap's lower-left pixel colour as the transparent colour.
    bmpThumbnail = CType(Me.picVibrationSensor.Image, Bitmap)
    bmpThumbnail.MakeTransparent()

    blnFormLoaded = True
    FillComboBoxes()
    RefreshFormData()
    CheckChanges()
  End Sub

  ''' <summary>
  ''' The same ListItemNumeric objects are added to every zone's combo, so all eight combos share
  ''' item instances. Each item pairs display text with the numeric value stored in the database.
  ''' </summary>
  Private Sub FillComboBoxes()
    'Fill the comboboxes
    Dim objZoneType(2) As Object
    Dim objDelayType(2) As Object
    ' Display order is not value order: item 1 shows "Normal - 1 second" but holds 7. Both reading
    ' and saving in this class therefore go through Value rather than position.
    Dim objVibrationSensitivity(8) As Object

    objZoneType(0) = New ListItemNumeric("Wired Zone", 0)
    objZoneType(1) = New ListItemNumeric("Radio PIR", 1)
    objZoneType(2) = New ListItemNumeric("Radio Reed Switch", 2)

    objDelayType(0) = New ListItemNumeric("Instant", 0)
    objDelayType(1) = New ListItemNumeric("Entry Delay", 1)
    objDelayType(2) = New ListItemNumeric("Handover", 2)

    objVibrationSensitivity(0) = New ListItemNumeric("Normal - 200mS", 0)
    objVibrationSensitivity(1) = New ListItemNumeric("Normal - 1 second", 7)
    objVibrationSensitivity(2) = New ListItemNumeric("Normal - 3 second", 8)
    objVibrationSensitivity(3) = New ListItemNumeric("Vibration 1 - Highest", 1)
    objVibrationSensitivity(4) = New ListItemNumeric("Vibration 2 - High", 2)
    objVibrationSensitivity(5) = New ListItemNumeric("Vibration 3 - Medium High", 3)
    objVibrationSensitivity(6) = New ListItemNumeric("Vibration 4 - Medium Low", 4)
    objVibrationSensitivity(7) = New ListItemNumeric("Vibration 5 - Low", 5)
    objVibrationSensitivity(8) = New ListItemNumeric("Vibration 6 - Lowest", 6)

    'Add the ListItem objects to the combos
    For i As Integer = 1 To intNumberOfZones
      cboZoneType(i).Items.AddRange(objZoneType)
      cboZoneEntryDelayType(i).Items.AddRange(objDelayType)
      cboZoneVibrationSensitivityValue(i).Items.AddRange(objVibrationSensitivity)
    Next
  End Sub

#Region "ControlValidated Handlers"
  ''' <summary>
  ''' Shared handler for all 18 input controls in every zone. The sender is ignored, so the flag
  ''' records only that some control was validated, not which one.
  ''' </summary>
  Private Sub ControlValidated(ByVal sender As Object, ByVal e As System.EventArgs)
    blnDataChanged = True
  End Sub
#End Region

  ''' <summary>
  ''' Opens one connection and runs one parameterised SELECT per zone, copying the first matching
  ''' row into that zone's controls. A zone with no row keeps whatever its controls already show.
  ''' </summary>
  Public Sub RefreshFormData()
    If Not blnFormLoaded Then Exit Sub

    ' Connect to database
    Dim strConnect As String = clsDatabase.ConnectStringBuild

    ' One command object is reused for every zone, and its Connection property holds the only
    ' connection opened here.
    Dim oleConnectCustomer As New OleDbCommand
    Dim dataMain As OleDbDataReader = Nothing
    Try

      ' Build and open connection to database
      oleConnectCustomer.Connection = New OleDbConnection(strConnect)
      oleConnectCustomer.Connection.Open()

      Dim intType As Integer

      For i As Integer = 1 To intNumberOfZones
        ' OleDb placeholders are positional, so the two parameters must be added in the same order
        ' as the question marks; their names are not used for binding.
        oleConnectCustomer.CommandText = "SELECT * " & _
                                         "from tblEco8Zones " & _
                                         "WHERE CustomerID = ? " & _
                                         "AND ZoneNumber = ?"
        ' Clearing is needed because the same command serves every zone; without it, zone 2 would
        ' send four parameters.
        oleConnectCustomer.Parameters.Clear()
        oleConnectCustomer.Parameters.AddWithValue("CustomerID", cCustomer.CustomerID)
        oleConnectCustomer.Parameters.AddWithValue("ZoneNumber", i)
        dataMain = oleConnectCustomer.ExecuteReader()
        If dataMain.Read Then
          strZoneIdCode(i) = CStr(dataMain.Item("ZoneIdCode"))
          ' A NULL in this or any column read below makes CStr, CInt or CBool throw, which the
          ' general handler reports. Zones after the failing one are then left unloaded.
          intType = CInt(dataMain.Item("ZoneType"))

          'If the strZoneIdCode is FFFF
          ' or ffff, then the type must change to 0
          ' and the drop down must be disabled
          If strZoneIdCode(i) = "FFFF" OrElse strZoneIdCode(i) = "ffff" Then
            intType = 0
            cboZoneType(i).Enabled = False
          End If

          ' The combo is matched by the stored numeric value, which for the vibration list differs
          ' from the item position.
          FindComboItem(cboZoneType(i), intType)
          FindComboItem(cboZoneEntryDelayType(i), CInt(dataMain("ZoneEntryDelayType")))
          FindComboItem(cboZoneVibrationSensitivityValue(i), CInt(dataMain("ZoneVibrationSensitivityValue")))
          chkZoneTwoTrigger(i).Checked = CBool(dataMain.Item("ZoneTwoTrigger"))
          chkZoneLockout(i).Checked = CBool(dataMain.Item("ZoneLockout"))
          chkZoneOperateArea1(i).Checked = CBool(dataMain.Item("ZoneOperateArea1"))
          chkZoneOperateArea2(i).Checked = CBool(dataMain.Item("ZoneOperateArea2"))
          chkZoneOperateMonitor(i).Checked = CBool(dataMain.Item("ZoneOperateMonitor"))
          chkZoneOperate24Hours(i).Checked = CBool(dataMain.Item("ZoneOperate24Hours"))
          chkZoneOperateDay(i).Checked = CBool(dataMain.Item("ZoneOperateDay"))
          chkZoneOutputReset(i).Checked = CBool(dataMain.Item("ZoneOutputReset"))
          chkZoneOutputStrobe(i).Checked = CBool(dataMain.Item("ZoneOutputStrobe"))
          chkZoneOutputSonalert(i).Checked = CBool(dataMain.Item("ZoneOutputSonalert"))
          chkZoneOutputSiren(i).Checked = CBool(dataMain.Item("ZoneOutputSiren"))
          chkZoneOutputAuxilary2(i).Checked = CBool(dataMain.Item("ZoneOutputAuxilary2"))
          chkZoneReportAlarm(i).Checked = CBool(dataMain.Item("ZoneReportAlarm"))
          chkZoneReportRestore(i).Checked = CBool(dataMain.Item("ZoneReportRestore"))
          chkZoneReportMultiple(i).Checked = CBool(dataMain.Item("ZoneReportMultiple"))
        End If
        ' Only one reader can be open on the connection, so it is closed at the end of each pass
        ' before the next ExecuteReader.
        dataMain.Close()
      Next
      oleConnectCustomer.Connection.Close()

    Catch OleSqlEX As OleDbException
      MsgBox(OleSqlEX.Message, MsgBoxStyle.Critical, "SQL Error")
    Catch EX As Exception
      MsgBox(EX.Message, MsgBoxStyle.Critical, "General Error")
    Finally
      ' Covers the exception path, where a conversion may have thrown mid-row with the reader
      ' still open.
      If dataMain IsNot Nothing AndAlso Not dataMain.IsClosed Then dataMain.Close()
      If oleConnectCustomer.Connection IsNot Nothing Then oleConnectCustomer.Connection.Close()
    End Try
  End Sub

  ''' <summary>
  ''' Runs one UPDATE per zone on one connection, building the SET list and the parameter list side
  ''' by side. There is no transaction, so zones written before an error stay written.
  ''' </summary>
  Private Sub UpdateDatabase()
    ' Connect to database
    Dim strConnect As String = clsDatabase.ConnectStringBuild
    Dim oleConnectCustomer As New OleDbCommand
    Try

      ' Build and open connection to database
      oleConnectCustomer.Connection = New OleDbConnection(strConnect)
      oleConnectCustomer.Connection.Open()

      Dim strUpdate As String
      Dim intZoneType As Integer

      For i As Integer = 1 To intNumberOfZones
        strUpdate = "UPDATE tblEco8Zones SET "
        ' Parameters are cleared on each pass. Because OleDb binds by position, each AddWithValue
        ' below must stay in step with the placeholder it follows in strUpdate.
        oleConnectCustomer.Parameters.Clear()
        ' A combo with no selection gives Nothing here, and .Value then throws. That ends the loop
        ' through the general handler, with later zones unsaved.
        intZoneType = CType(cboZoneType(i).SelectedItem, ListItemNumeric).Value
        strUpdate = strUpdate + "ZoneType = ?, "
        oleConnectCustomer.Parameters.AddWithValue("ZoneType", intZoneType)

        'If the zone has a zone type of wired
        'then make sure strZoneIdCode is FFFF
        If intZoneType = 0 Then
          strUpdate = strUpdate + "ZoneIdCode = 'FFFF', "
        End If

        strUpdate = strUpdate + "ZoneEntryDelayType = ?, "
        oleConnectCustomer.Parameters.AddWithValue("ZoneEntryDelayType", CType(cboZoneEntryDelayType(i).SelectedItem, ListItemNumeric).Value)
        strUpdate = strUpdate + "ZoneVibrationSensitivityValue = ?, "
        oleConnectCustomer.Parameters.AddWithValue("ZoneVibrationSensitivityValue", CType(cboZoneVibrationSensitivityValue(i).SelectedItem, ListItemNumeric).Value)
        strUpdate = strUpdate + "ZoneTwoTrigger = ?, "
        oleConnectCustomer.Parameters.AddWithValue("ZoneTwoTrigger", chkZoneTwoTrigger(i).Checked)
        strUpdate = strUpdate + "ZoneLockout = ?, "
        oleConnectCustomer.Parameters.AddWithValue("ZoneLockout", chkZoneLockout(i).Checked)
        strUpdate = strUpdate + "ZoneOperateArea1 = ?, "
        oleConnectCustomer.Parameters.AddWithValue("ZoneOperateArea1", chkZoneOperateArea1(i).Checked)
        strUpdate = strUpdate + "ZoneOperateArea2 = ?, "
        oleConnectCustomer.Parameters.AddWithValue("ZoneOperateArea2", chkZoneOperateArea2(i).Checked)
        strUpdate = strUpdate + "ZoneOperateMonitor = ?, "
        oleConnectCustomer.Parameters.AddWithValue("ZoneOperateMonitor", chkZoneOperateMonitor(i).Checked)
        strUpdate = strUpdate + "ZoneOperate24Hours = ?, "
        oleConnectCustomer.Parameters.AddWithValue("ZoneOperate24Hours", chkZoneOperate24Hours(i).Checked)
        strUpdate = strUpdate + "ZoneOperateDay = ?, "
        oleConnectCustomer.Parameters.AddWithValue("ZoneOperateDay", chkZoneOperateDay(i).Checked)
        strUpdate = strUpdate + "ZoneOutputReset = ?, "
        oleConnectCustomer.Parameters.AddWithValue("ZoneOutputReset", chkZoneOutputReset(i).Checked)
        strUpdate = strUpdate + "ZoneOutputStrobe = ?, "
        oleConnectCustomer.Parameters.AddWithValue("ZoneOutputStrobe", chkZoneOutputStrobe(i).Checked)
        strUpdate = strUpdate + "ZoneOutputSonalert = ?, "
        oleConnectCustomer.Parameters.AddWithValue("ZoneOutputSonalert", chkZoneOutputSonalert(i).Checked)
        strUpdate = strUpdate + "ZoneOutputSiren = ?, "
        oleConnectCustomer.Parameters.AddWithValue("ZoneOutputSiren", chkZoneOutputSiren(i).Checked)
        strUpdate = strUpdate + "ZoneOutputAuxilary2 = ?, "
        oleConnectCustomer.Parameters.AddWithValue("ZoneOutputAuxilary2", chkZoneOutputAuxilary2(i).Checked)
        strUpdate = strUpdate + "ZoneReportAlarm = ?, "
        oleConnectCustomer.Parameters.AddWithValue("ZoneReportAlarm", chkZoneReportAlarm(i).Checked)
        strUpdate = strUpdate + "ZoneReportRestore = ?, "
        oleConnectCustomer.Parameters.AddWithValue("ZoneReportRestore", chkZoneReportRestore(i).Checked)
        ' The last SET item has no trailing comma before WHERE, so adding a field after it needs
        ' one added here.
        strUpdate = strUpdate + "ZoneReportMultiple = ?"
        oleConnectCustomer.Parameters.AddWithValue("ZoneReportMultiple", chkZoneReportMultiple(i).Checked)
        ' The statement has 20 placeholders: 18 SET values, then the two WHERE keys, which match
        ' the last two parameters added.
        strUpdate = strUpdate + " WHERE CustomerID = ?" +
                    " AND ZoneNumber = ?"
        oleConnectCustomer.Parameters.AddWithValue("CustomerID", cCustomer.CustomerID)
        oleConnectCustomer.Parameters.AddWithValue("ZoneNumber", i)

        oleConnectCustomer.CommandText = strUpdate
        ' Any count other than exactly one row, such as 0 when the zone has no row, shows a
        ' message, and the loop carries on with the next zone.
        If oleConnectCustomer.ExecuteNonQuery <> 1 Then
          MsgBox("Update Failed.", MsgBoxStyle.Critical, "Update")
        End If
      Next
      oleConnectCustomer.Connection.Close()

    Catch OleSqlEX As OleDbException
      MsgBox(OleSqlEX.Message, MsgBoxStyle.Critical, "SQL Error")
    Catch EX As Exception
      MsgBox(EX.Message, MsgBoxStyle.Critical, "General Error")
    Finally
      ' Runs on both the normal and the error path, and closing an already closed connection has
      ' no effect.
      If oleConnectCustomer.Connection IsNot Nothing Then oleConnectCustomer.Connection.Close()
    End Try
  End Sub

#End Region

#Region "Check for Changes"

  ''' <summary>
  ''' Reads one Boolean per field per zone from CheckData.OptionsChanged and colours the flagged
  ''' controls: combos light coral, check boxes red. Colours are only ever set here, never cleared.
  ''' </summary>
  Private Sub CheckChanges()
    ' Check for any fields that have changed and makes the
    ' background color pink to highlight the fields that
    ' have changed.
    Dim optCheckArray() As Boolean
    optCheckArray = CheckData.OptionsChanged

    ' Each field owns a block of 8 consecutive slots at base + zone - 1; for example, zone 3's
    ' type is slot 364 and zone 8's ReportMultiple is slot 361. The blocks run contiguously from
    ' 226 to 369, so the array needs at least 370 elements.
    For i As Integer = 1 To intNumberOfZones
      ' The type block (362 to 369) comes after all the others, and the vibration block at 226
      ' precedes two-trigger at 234, so this slot order does not follow the on-screen column
      ' order.
      If optCheckArray(362 + i - 1) Then cboZoneType(i).BackColor = Color.LightCoral
      If optCheckArray(226 + i - 1) Then cboZoneVibrationSensitivityValue(i).BackColor = Color.LightCoral
      If optCheckArray(242 + i - 1) Then cboZoneEntryDelayType(i).BackColor = Color.LightCoral
      If optCheckArray(234 + i - 1) Then chkZoneTwoTrigger(i).BackColor = Color.Red
      If optCheckArray(250 + i - 1) Then chkZoneLockout(i).BackColor = Color.Red
      If optCheckArray(258 + i - 1) Then chkZoneOperateArea1(i).BackColor = Color.Red
      If optCheckArray(266 + i - 1) Then chkZoneOperateArea2(i).BackColor = Color.Red
      If optCheckArray(274 + i - 1) Then chkZoneOperateMonitor(i).BackColor = Color.Red
      If optCheckArray(282 + i - 1) Then chkZoneOperate24Hours(i).BackColor = Color.Red
      If optCheckArray(290 + i - 1) Then chkZoneOperateDay(i).BackColor = Color.Red
      If optCheckArray(298 + i - 1) Then chkZoneOutputReset(i).BackColor = Color.Red
      If optCheckArray(306 + i - 1) Then chkZoneOutputStrobe(i).BackColor = Color.Red
      If optCheckArray(314 + i - 1) Then chkZoneOutputSonalert(i).BackColor = Color.Red
      If optCheckArray(322 + i - 1) Then chkZoneOutputSiren(i).BackColor = Color.Red
      If optCheckArray(330 + i - 1) Then chkZoneOutputAuxilary2(i).BackColor = Color.Red
      If optCheckArray(338 + i - 1) Then chkZoneReportAlarm(i).BackColor = Color.Red
      If optCheckArray(346 + i - 1) Then chkZoneReportRestore(i).BackColor = Color.Red
      If optCheckArray(354 + i - 1) Then chkZoneReportMultiple(i).BackColor = Color.Red
    Next
  End Sub


#End Region

#Region "Design-Time Added Code"

  ''' <summary>
  ''' Draws the header's grouping lines: thin horizontal and vertical frame lines, plus 2-pixel
  ''' vertical lines that run down to y=170 above each check box column.
  ''' </summary>
  Private Sub pnlZoneHeader_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlHeader.Paint
    Dim g As Graphics = e.Graphics
    Dim aPen As Pen = New Pen(Color.Black, 2)

    ' Horizontal segments lie on y=37, and the vertical frame lines below at 595, 765, 935 and
    ' 1065 sit 5 pixels right of the zone labels' right edges at 590, 760, 930 and 1060.
    g.DrawLine(Pens.Black, 595, 37, 600, 37)
    g.DrawLine(Pens.Black, 660, 37, 770, 37)
    g.DrawLine(Pens.Black, 830, 37, 940, 37)
    g.DrawLine(Pens.Black, 1000, 37, 1065, 37)

    g.DrawLine(Pens.Black, 595, 37, 595, 170)
    g.DrawLine(Pens.Black, 765, 37, 765, 170)
    g.DrawLine(Pens.Black, 935, 37, 935, 170)
    g.DrawLine(Pens.Black, 1065, 37, 1065, 170)

    ' Each thick line sits at its check box column plus 8, the centre of a 16-pixel box, e.g.
    ' 490+8=498. Start heights step by 20 per column, so neighbouring lines begin at different
    ' heights.
    g.DrawLine(aPen, 498, 126, 498, 170)
    g.DrawLine(aPen, 518, 146, 518, 170)

    g.DrawLine(aPen, 608, 66, 608, 170)
    g.DrawLine(aPen, 628, 86, 628, 170)
    g.DrawLine(aPen, 648, 106, 648, 170)
    g.DrawLine(aPen, 668, 126, 668, 170)
    g.DrawLine(aPen, 688, 146, 688, 170)

    g.DrawLine(aPen, 778, 66, 778, 170)
    g.DrawLine(aPen, 798, 86, 798, 170)
    g.DrawLine(aPen, 818, 106, 818, 170)
    g.DrawLine(aPen, 838, 126, 838, 170)
    g.DrawLine(aPen, 858, 146, 858, 170)

    g.DrawLine(aPen, 948, 106, 948, 170)
    g.DrawLine(aPen, 968, 126, 968, 170)
    g.DrawLine(aPen, 988, 146, 988, 170)

    ' Only the pen created here is disposed; Pens.Black is a shared system pen and must not be
    ' disposed.
    aPen.Dispose()
  End Sub

#End Region

#Region "Self Scroll Property Handlers"

  ''' <summary>
  ''' Keeps both panels at least 1100 wide and the details panel at least intMinimumPanelHeight
  ''' tall, and shows the scroll bars only when the client area is smaller than that.
  ''' </summary>
  Private Sub Form_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles MyBase.Layout
    'Adjust scroll bar visibility depending on the new form dimentions
    If Me.ClientSize.Width >= intMinimumPanelWidth Then
      HScrollBar1.Visible = False
      HScrollBar1.Value = 0
      pnlHeader.Width = Me.ClientSize.Width
      pnlDetails.Width = Me.ClientSize.Width
      pnlDetails.Left = 0
      pnlHeader.Left = 0
    Else
      HScrollBar1.Visible = True
      pnlDetails.Width = intMinimumPanelWidth
      pnlHeader.Width = intMinimumPanelWidth
      ' The thumb size is the visible fraction of the scroll range; for example, a 550-pixel
      ' client with a Maximum of 100 gives 550/1100*100 = 50.
      HScrollBar1.LargeChange = CInt(Me.ClientSize.Width / intMinimumPanelWidth * HScrollBar1.Maximum)
      ' After the form widens, a scrolled panel's right edge can sit left of the client's right
      ' edge. This pins the panel's right edge to the client edge and moves the header with it.
      If pnlDetails.Width + pnlDetails.Left < Me.ClientSize.Width Then
        pnlDetails.Left = Me.ClientSize.Width - pnlDetails.Width
        pnlHeader.Left = pnlDetails.Left
      End If
    End If
    ' The height left for the details panel is the client height minus the header, which stays
    ' fixed at the top.
    If Me.ClientSize.Height - pnlHeader.Height >= intMinimumPanelHeight Then
      VScrollBar1.Visible = False
      VScrollBar1.Value = 0
      pnlDetails.Height = Me.ClientSize.Height - pnlHeader.Height
      pnlDetails.Top = pnlHeader.Height
    Else
      VScrollBar1.Visible = True
      pnlDetails.Height = intMinimumPanelHeight
      ' With the client shorter than the header, the visible fraction would be negative, so a
      ' fixed 10 is used instead.
      If Me.ClientSize.Height < pnlHeader.Height Then
        VScrollBar1.LargeChange = 10
      Else
        VScrollBar1.LargeChange = CInt((Me.ClientSize.Height - pnlHeader.Height) / intMinimumPanelHeight * VScrollBar1.Maximum)
      End If
      If pnlDetails.Height + pnlDetails.Top < Me.ClientSize.Height Then
        pnlDetails.Top = Me.ClientSize.Height - pnlDetails.Height
      End If
    End If
  End Sub

  ''' <summary>
  ''' Maps the scroll value to pixels as Left = -NewValue * 1100 / Maximum; for example, 25 of 100
  ''' gives -275. The header moves too, so its column headings stay over their columns.
  ''' </summary>
  Private Sub HScrollBar1_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar1.Scroll
    'Scroll the panel along when the user moves the horizontal scroll bar
    pnlDetails.Left = -CInt(e.NewValue * (intMinimumPanelWidth / HScrollBar1.Maximum))
    pnlHeader.Left = pnlDetails.Left
  End Sub

  ''' <summary>
  ''' Only the details panel moves vertically, offset below the fixed header. With the 220-pixel
  ''' minimum and a Maximum of 100, a NewValue of 50 puts its top 110 pixels above the header's
  ''' bottom edge.
  ''' </summary>
  Private Sub VScrollBar1_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles VScrollBar1.Scroll
    'Scroll the panel up or down when the user moves the vertical scroll bar
    pnlDetails.Top = pnlHeader.Height - CInt(e.NewValue * (intMinimumPanelHeight / VScrollBar1.Maximum))
  End Sub

#End Region

#Region "Beans"

  ''' <summary>
  ''' Called from outside the page. Validation is forced first so that a value still being edited
  ''' raises Validated and sets the flag before it is tested. The flag is cleared even if
  ''' UpdateDatabase showed an error, because that method swallows its exceptions.
  ''' </summary>
  Friend Sub SaveFormData()
    ' Ensure that all fields are validated properly so the update
    ' flag is set in case the user clicks the start button while the
    ' cursor is still in the field the user was editing
    EnsureValidate()

    ' See if data has changed and if so write the modified data to the database.
    If blnDataChanged Then UpdateDatabase()

    ' Reset the data changed flag
    blnDataChanged = False
  End Sub

  ''' <summary>
  ''' Moves focus twice between two different check boxes so that focus leaves the active control
  ''' whichever one it is. If zone 2's Area 1 box is active, the first Focus changes nothing and the
  ''' second moves focus off it, firing its validation events. This requires at least two zones in
  ''' the arrays.
  ''' </summary>
  Private Sub EnsureValidate()
    ' This sub does not actually do anything other than force Windows to
    ' send the focus to the active control.  Windows checks to see if any
    ' data and validated events need to be fired.

    ' Make sure there is an active control
    If Me.ActiveControl Is Nothing Then Exit Sub

    ' Do a dummy focus
    chkZoneOperateArea1(2).Focus()
    ' Focus ends on zone 1's Area 2 check box, which is itself validated the next time focus
    ' moves.
    chkZoneOperateArea2(1).Focus()
  End Sub

#End Region

End Class
