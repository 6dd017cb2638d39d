''' <summary>
''' Builds and runs a grid editor for per-zone alarm panel settings: one row of labels, combo boxes
''' and check boxes per zone, with 8 or 16 rows depending on the customer's product model. The page
''' is built once, either on first Load or on the first shared-option update from another page. The
''' build creates the controls, fills the combo lists, reads the zone rows and a few shared
''' keyswitch and access options from the database, and then CheckChanges colours the controls whose
''' options are flagged as changed. Leaving a per-zone control marks the page dirty through
''' ControlValidated, and SaveFormData writes every zone back as one batch of UPDATE statements. The
''' shared options on zones 5 to 8 are not saved here; they leave the page through the
''' SharedOptionChanged event and enter it through ExternalSharedOptionChanged. Which columns exist
''' depends on cCustomer.Version and ProductModel, and each method repeats the same tests so that no
''' code touches a control that was never created.
''' </summary>
Public Class pageD8_D16Zones

    Inherits ScrollableHeaderContentPage

    Private Const PageTable As String = "tblD8_D16Zones"

    ''' <summary>
    ''' Set by ControlValidated and cleared by SaveFormData; it decides whether UpdateDatabase runs
    ''' at all.
    ''' </summary>
    Private blnDataChanged As Boolean
    ''' <summary>
    ''' Guards the one-time build. Load and ExternalSharedOptionChanged both test it and set it
    ''' before building, and RefreshFormData exits while it is still False because the control
    ''' arrays do not exist yet.
    ''' </summary>
    Private blnFormDataLoaded As Boolean
    ''' <summary>
    ''' Either 8 or 16, set by CreatePageControls from the product model; every per-zone loop runs
    ''' from 1 to this value.
    ''' </summary>
    Private intNumberOfZones As Integer
    ''' <summary>
    ''' Per-zone ZoneIdCode read from the database, indexed from 1. It is sized only after
    ''' CreatePageControls has set the zone count.
    ''' </summary>
    Private strZoneIdCode() As String

    'Do not trigger checking of rules when changing option values internally
    Private blnCheckRules As Boolean

    ''' <summary>
    ''' All control arrays are indexed by zone number from 1, and slot 0 is never filled. A slot
    ''' stays Nothing when its column is not built for that zone or model, for example
    ''' NoMemoryWarning above zone 8 and the keyswitch boxes on every zone except 8.
    ''' </summary>
    Friend pnlZone() As Panel
    ''' <summary>
    ''' The six label arrays (A to F) hold repeated "Zone n" captions, one at the start of each
    ''' column group, so the zone number is visible anywhere along the wide row.
    ''' </summary>
    Friend lblZonesA() As Label
    Friend lblZonesB() As Label
    Friend lblZonesC() As Label
    Friend lblZonesD() As Label
    Friend lblZonesE() As Label
    Friend lblZonesF() As Label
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
    Friend chkZoneOutputAuxilary1() As CheckBox
    Friend chkZoneOutputAuxilary2() As CheckBox
    Friend chkZoneReportSupervisory() As CheckBox
    Friend chkZoneReportAlarm() As CheckBox
    Friend chkZoneReportRestore() As CheckBox
    Friend chkZoneReportMultiple() As CheckBox
    Friend chkZoneReportToClient2() As CheckBox
    Friend chkZoneNoMemoryWarning() As CheckBox
    Friend chkZoneXpandFollower() As CheckBox
    Friend chkZoneXpandLatch() As CheckBox
    Friend chkZoneInputEnable() As CheckBox
    Friend chkZoneArmWithSingleReadAndPushbutton() As CheckBox
    Friend chkZoneRequestToExitInput() As CheckBox
    Friend chkZoneKeyswitchMonitor() As CheckBox
    Friend chkZoneKeyswitchArm() As CheckBox

    ''' <summary>
    ''' Scratch references reused for each control built in CreatePageControls. CheckRules also
    ''' stores its sender in chkCheckBox, so none of these holds a meaningful value between calls.
    ''' </summary>
    Friend lblLabel As Label
    Friend WithEvents cboComboBox As ComboBox

    Friend WithEvents chkCheckBox As CheckBox

    'Event when shared D8/D16 options are changed
    Friend Event SharedOptionChanged(ChangedOption As clsD8_D16.ProductOption, OptionValue As Object)

    ''' <summary>
    ''' Creates one Panel per zone holding that zone's whole row. Controls are placed left to right
    ''' by adding a fixed step to intXOffset before each column, and each panel is then sized to the
    ''' final offset. Columns that the model or version does not support are either left out or have
    ''' their header labels hidden, and the same tests decide which array slots the other methods
    ''' may use. Because this method sets intNumberOfZones, callers must run it before sizing
    ''' strZoneIdCode.
    ''' </summary>
    Private Sub CreatePageControls()

        Dim intZone As Integer
        Dim intZoneTop As Integer
        Dim intXOffset As Integer

        'Set the number of zones according to the panel type
        If cCustomer.ProductModel = LorroTix.ProductModels.D8Version4 Then
            ' D8Version4 gets eight rows; the zone count drives every array size and loop below.
            intNumberOfZones = 8
        Else
            ' Every other model falls here, including D16xCBus.
            intNumberOfZones = 16
        End If

        'Resize arrays
        ReDim pnlZone(intNumberOfZones)
        ' ReDim takes an upper bound, so each array gets N+1 elements and zones use indices 1 to N
        ' directly; for 16 zones each array has 17 slots.
        ReDim lblZonesA(intNumberOfZones)
        ReDim lblZonesB(intNumberOfZones)
        ReDim lblZonesC(intNumberOfZones)
        ReDim lblZonesD(intNumberOfZones)
        ReDim lblZonesE(intNumberOfZones)
        ReDim lblZonesF(intNumberOfZones)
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
        ReDim chkZoneOutputAuxilary1(intNumberOfZones)
        ReDim chkZoneOutputAuxilary2(intNumberOfZones)
        ReDim chkZoneReportSupervisory(intNumberOfZones)
        ReDim chkZoneReportAlarm(intNumberOfZones)
        ReDim chkZoneReportRestore(intNumberOfZones)
        ReDim chkZoneReportMultiple(intNumberOfZones)
        ReDim chkZoneReportToClient2(intNumberOfZones)
        ReDim chkZoneNoMemoryWarning(intNumberOfZones)
        ReDim chkZoneXpandFollower(intNumberOfZones)
        ReDim chkZoneXpandLatch(intNumberOfZones)
        ReDim chkZoneInputEnable(intNumberOfZones)
        ReDim chkZoneArmWithSingleReadAndPushbutton(intNumberOfZones)
        ReDim chkZoneRequestToExitInput(intNumberOfZones)
        ReDim chkZoneKeyswitchMonitor(intNumberOfZones)
        ReDim chkZoneKeyswitchArm(intNumberOfZones)

        ' Layout is suspended while dozens of controls per row are added and resumed once at the
        ' end, rather than after each Add.
        pnlContent.SuspendLayout()

        For intZone = 1 To intNumberOfZones

            ' Rows are 24 pixels apart starting at 4: zone 1 sits at 4, zone 3 at (2*24)+4 = 52,
            ' and zone 16 at 364.
            intZoneTop = ((intZone - 1) * 24) + 4
            ' intXOffset restarts at 10 for each zone and only grows. Each column adds its step
            ' before placing its control, which puts the type combo at 70, the vibration combo at
            ' 200 and the entry delay combo at 360.
            intXOffset = 10

            '============================================
            '##  Panel - zone details
            '============================================

            pnlZone(intZone) = New Panel
            pnlZone(intZone).SuspendLayout()
            pnlZone(intZone).Location = New System.Drawing.Point(0, intZoneTop)
            pnlZone(intZone).Name = "Panel" & intZone.ToString
            ' The 1670 width is temporary; it is replaced by the final intXOffset once the row is
            ' complete.
            pnlZone(intZone).Size = New System.Drawing.Size(1670, 24)
            pnlZone(intZone).TabIndex = 0
            ' The row panel is added to pnlContent, and every control of the zone is then added to
            ' the row panel rather than to pnlContent.
            pnlContent.Controls.Add(pnlZone(intZone))

            '============================================
            '##  Zone Section  
            '============================================

            '##  Zone Label

            lblLabel = New Label
            lblLabel.BackColor = System.Drawing.SystemColors.Control
            lblLabel.Location = New System.Drawing.Point(intXOffset, 0)
            lblLabel.Name = "lblZone" & intZone.ToString & "A"
            lblLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            lblLabel.Size = New System.Drawing.Size(50, 20)
            lblLabel.TabIndex = 0
            ' The caption joins the localised "Zone" resource to the number, and all six
            ' column-group labels in a row share the same text.
            lblLabel.Text = LocRM.GetString("Zone") & " " & intZone.ToString
            lblLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            lblZonesA(intZone) = lblLabel
            pnlZone(intZone).Controls.Add(lblLabel)

            '============================================
            '##  Columns
            '============================================

            '## Zone Type Column
            intXOffset = intXOffset + 60

            'Combo Box
            cboComboBox = New ComboBox
            cboComboBox.Location = New System.Drawing.Point(intXOffset, 0)
            ' DropDownList blocks typed text, so any selection is one of the ListItemNumeric items
            ' that UpdateDatabase casts.
            cboComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            cboComboBox.Name = "cboZone" & intZone.ToString & "Type"
            cboComboBox.Size = New System.Drawing.Size(120, 21)
            ' Tag carries the zone number. The combo handlers here do not read it, while
            ' CheckRules relies on the same Tag on the Operate check boxes.
            cboComboBox.Tag = intZone
            cboComboBox.TabIndex = 0
            cboZoneType(intZone) = cboComboBox
            pnlZone(intZone).Controls.Add(cboComboBox)
            ' Validated fires when focus leaves the control after validation, whether or not the
            ' value changed, so ControlValidated marks the page dirty on any visit. Values set
            ' from code do not raise it.
            AddHandler cboZoneType(intZone).Validated, AddressOf ControlValidated

            '## Zone Vibration Sensitivity Column
            intXOffset = intXOffset + 130

            'Combo Box
            cboComboBox = New ComboBox
            cboComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            cboComboBox.Location = New System.Drawing.Point(intXOffset, 0)
            cboComboBox.MaxDropDownItems = 10                           'Open with 10 items visible at a time (normaly only 7 are visible)
            cboComboBox.Name = "cboZone" & intZone.ToString & "VibrationSensitivityValue"
            cboComboBox.Size = New System.Drawing.Size(150, 21)
            cboComboBox.Tag = intZone
            cboComboBox.TabIndex = 0
            cboZoneVibrationSensitivityValue(intZone) = cboComboBox
            pnlZone(intZone).Controls.Add(cboComboBox)
            AddHandler cboZoneVibrationSensitivityValue(intZone).Validated, AddressOf ControlValidated

            '## Zone Entry Delay Column
            intXOffset = intXOffset + 160

            'Combo Box
            cboComboBox = New ComboBox
            cboComboBox.Location = New System.Drawing.Point(intXOffset, 0)
            cboComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            cboComboBox.Name = "cboZone" & intZone.ToString & "EntryDelayType"
            ' The width is taken from the header label lblZoneEntryDelayType so the combo lines up
            ' under its caption.
            cboComboBox.Size = New System.Drawing.Size(lblZoneEntryDelayType.Width, 21)
            cboComboBox.Tag = intZone
            cboComboBox.TabIndex = 0
            cboZoneEntryDelayType(intZone) = cboComboBox
            pnlZone(intZone).Controls.Add(cboComboBox)
            AddHandler cboZoneEntryDelayType(intZone).Validated, AddressOf ControlValidated

            '## Zone Two Trigger
            intXOffset = intXOffset + 180

            'Check Box
            chkCheckBox = New CheckBox
            chkCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
            ' Check boxes sit at y 2 in a 16-pixel box so they are centred within the 20-pixel
            ' height of the labels and combos.
            chkCheckBox.Location = New System.Drawing.Point(intXOffset, 2)
            chkCheckBox.Name = "chkZone" & intZone.ToString & "TwoTrigger"
            chkCheckBox.Size = New System.Drawing.Size(16, 16)
            chkCheckBox.TabIndex = 0
            chkCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.Standard
            chkZoneTwoTrigger(intZone) = chkCheckBox
            pnlZone(intZone).Controls.Add(chkCheckBox)
            AddHandler chkZoneTwoTrigger(intZone).Validated, AddressOf ControlValidated

            '## Zone Lockout Column
            intXOffset = intXOffset + 20

            'Check Box
            chkCheckBox = New CheckBox
            chkCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
            ' The lockout box sits 20 right of the two-trigger box, at 560; 20 is the spacing used
            ' between adjacent check boxes throughout the row.
            chkCheckBox.Location = New System.Drawing.Point(intXOffset, 2)
            chkCheckBox.Name = "chkZone" & intZone.ToString & "Lockout"
            chkCheckBox.Size = New System.Drawing.Size(16, 16)
            chkCheckBox.TabIndex = 0
            chkCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.Standard
            chkZoneLockout(intZone) = chkCheckBox
            pnlZone(intZone).Controls.Add(chkCheckBox)
            AddHandler chkZoneLockout(intZone).Validated, AddressOf ControlValidated

            '============================================
            '##  Operate Section  
            '============================================

            '##  Operate Label

            intXOffset = intXOffset + 40

            ' The Operate section label sits 40 past the lockout box, at 600, and its first check
            ' box is at 660.
            lblLabel = New Label
            lblLabel.BackColor = System.Drawing.SystemColors.Control
            lblLabel.Location = New System.Drawing.Point(intXOffset, 0)
            lblLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            lblLabel.Name = "lblZone" & intZone.ToString & "B"
            lblLabel.Size = New System.Drawing.Size(50, 20)
            lblLabel.TabIndex = 0
            lblLabel.Text = LocRM.GetString("Zone") & " " & intZone.ToString
            lblLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            lblZonesB(intZone) = lblLabel
            pnlZone(intZone).Controls.Add(lblLabel)

            '## Zone Operate Area 1

            intXOffset = intXOffset + 60

            'Check Box
            chkCheckBox = New CheckBox
            chkCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
            chkCheckBox.Location = New System.Drawing.Point(intXOffset, 2)
            chkCheckBox.Name = "chkZone" & intZone.ToString & "OperateArea1"
            chkCheckBox.Size = New System.Drawing.Size(16, 16)
            chkCheckBox.TabIndex = 0
            ' Only the Operate check boxes get a Tag, because CheckRules reads the zone number
            ' from it. Any new box wired to CheckRules needs the same Tag.
            chkCheckBox.Tag = intZone
            chkCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.Standard
            chkZoneOperateArea1(intZone) = chkCheckBox
            pnlZone(intZone).Controls.Add(chkCheckBox)
            ' CheckedChanged also fires when Checked is set from code, which is why CheckRules
            ' tests blnCheckRules before acting.
            AddHandler chkZoneOperateArea1(intZone).Validated, AddressOf ControlValidated
            AddHandler chkZoneOperateArea1(intZone).CheckedChanged, AddressOf CheckRules   'Check rules between options on this page

            '## Zone Operate Area 2

            intXOffset = intXOffset + 20

            'Check Box
            chkCheckBox = New CheckBox
            chkCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
            chkCheckBox.Location = New System.Drawing.Point(intXOffset, 2)
            chkCheckBox.Name = "chkZone" & intZone.ToString & "OperateArea2"
            chkCheckBox.Size = New System.Drawing.Size(16, 16)
            chkCheckBox.TabIndex = 0
            chkCheckBox.Tag = intZone
            chkCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.Standard
            chkZoneOperateArea2(intZone) = chkCheckBox
            pnlZone(intZone).Controls.Add(chkCheckBox)
            AddHandler chkZoneOperateArea2(intZone).Validated, AddressOf ControlValidated
            AddHandler chkZoneOperateArea2(intZone).CheckedChanged, AddressOf CheckRules   'Check rules between options on this page

            '## Zone Operate Monitor

            intXOffset = intXOffset + 20

            'Check Box
            chkCheckBox = New CheckBox
            chkCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
            chkCheckBox.Location = New System.Drawing.Point(intXOffset, 2)
            chkCheckBox.Name = "chkZone" & intZone.ToString & "OperateMonitor"
            chkCheckBox.Size = New System.Drawing.Size(16, 16)
            chkCheckBox.TabIndex = 0
            chkCheckBox.Tag = intZone
            chkCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.Standard
            chkZoneOperateMonitor(intZone) = chkCheckBox
            pnlZone(intZone).Controls.Add(chkCheckBox)
            AddHandler chkZoneOperateMonitor(intZone).Validated, AddressOf ControlValidated
            AddHandler chkZoneOperateMonitor(intZone).CheckedChanged, AddressOf CheckRules   'Check rules between options on this page

            '## Zone Operate 24 Hours

            intXOffset = intXOffset + 20

            'Check Box
            chkCheckBox = New CheckBox
            chkCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
            chkCheckBox.Location = New System.Drawing.Point(intXOffset, 2)
            chkCheckBox.Name = "chkZone" & intZone.ToString & "Operate24Hours"
            chkCheckBox.Size = New System.Drawing.Size(16, 16)
            chkCheckBox.TabIndex = 0
            chkCheckBox.Tag = intZone
            chkCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.Standard
            chkZoneOperate24Hours(intZone) = chkCheckBox
            pnlZone(intZone).Controls.Add(chkCheckBox)
            AddHandler chkZoneOperate24Hours(intZone).Validated, AddressOf ControlValidated
            AddHandler chkZoneOperate24Hours(intZone).CheckedChanged, AddressOf CheckRules   'Check rules between options on this page

            '## Zone Operate Day

            intXOffset = intXOffset + 20

            'Check Box
            chkCheckBox = New CheckBox
            chkCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
            chkCheckBox.Location = New System.Drawing.Point(intXOffset, 2)
            chkCheckBox.Name = "chkZone" & intZone.ToString & "OperateDay"
            chkCheckBox.Size = New System.Drawing.Size(16, 16)
            chkCheckBox.TabIndex = 0
            chkCheckBox.Tag = intZone
            chkCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.Standard
            chkZoneOperateDay(intZone) = chkCheckBox
            pnlZone(intZone).Controls.Add(chkCheckBox)
            AddHandler chkZoneOperateDay(intZone).Validated, AddressOf ControlValidated
            AddHandler chkZoneOperateDay(intZone).CheckedChanged, AddressOf CheckRules   'Check rules between options on this page

            '============================================
            '##  Output Section  
            '============================================

            '##  Output Label

            intXOffset = intXOffset + 30

            ' The Output section starts 30 past the Operate Day box at 740, so this label is at
            ' 770 and the Reset box at 830.
            lblLabel = New Label
            lblLabel.BackColor = System.Drawing.SystemColors.Control
            lblLabel.Location = New System.Drawing.Point(intXOffset, 0)
            lblLabel.Name = "lblZone" & intZone.ToString & "C"
            lblLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            lblLabel.Size = New System.Drawing.Size(50, 20)
            lblLabel.TabIndex = 0
            lblLabel.Text = LocRM.GetString("Zone") & " " & intZone.ToString
            lblLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            lblZonesC(intZone) = lblLabel
            pnlZone(intZone).Controls.Add(lblLabel)

            '## Zone Output Reset

            intXOffset = intXOffset + 60

            'Check Box
            chkCheckBox = New CheckBox
            chkCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
            chkCheckBox.Location = New System.Drawing.Point(intXOffset, 2)
            chkCheckBox.Name = "chkZone" & intZone.ToString & "OutputReset"
            chkCheckBox.Size = New System.Drawing.Size(16, 16)
            chkCheckBox.TabIndex = 0
            chkCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.Standard
            chkZoneOutputReset(intZone) = chkCheckBox
            pnlZone(intZone).Controls.Add(chkCheckBox)
            AddHandler chkZoneOutputReset(intZone).Validated, AddressOf ControlValidated

            '## Zone Output Strobe

            intXOffset = intXOffset + 20

            'Check Box
            chkCheckBox = New CheckBox
            chkCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
            chkCheckBox.Location = New System.Drawing.Point(intXOffset, 2)
            chkCheckBox.Name = "chkZone" & intZone.ToString & "OutputStrobe"
            chkCheckBox.Size = New System.Drawing.Size(16, 16)
            chkCheckBox.TabIndex = 0
            chkCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.Standard
            chkZoneOutputStrobe(intZone) = chkCheckBox
            pnlZone(intZone).Controls.Add(chkCheckBox)
            AddHandler chkZoneOutputStrobe(intZone).Validated, AddressOf ControlValidated

            '## Zone Output Sonalert

            intXOffset = intXOffset + 20

            'Check Box
            chkCheckBox = New CheckBox
            chkCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
            chkCheckBox.Location = New System.Drawing.Point(intXOffset, 2)
            chkCheckBox.Name = "chkZone" & intZone.ToString & "OutputSonalert"
            chkCheckBox.Size = New System.Drawing.Size(16, 16)
            chkCheckBox.TabIndex = 0
            chkCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.Standard
            chkZoneOutputSonalert(intZone) = chkCheckBox
            pnlZone(intZone).Controls.Add(chkCheckBox)
            AddHandler chkZoneOutputSonalert(intZone).Validated, AddressOf ControlValidated

            '## Zone Output Siren

            intXOffset = intXOffset + 20

            'Check Box
            chkCheckBox = New CheckBox
            chkCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
            chkCheckBox.Location = New System.Drawing.Point(intXOffset, 2)
            chkCheckBox.Name = "chkZone" & intZone.ToString & "OutputSiren"
            chkCheckBox.Size = New System.Drawing.Size(16, 16)
            chkCheckBox.TabIndex = 0
            chkCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.Standard
            chkZoneOutputSiren(intZone) = chkCheckBox
            pnlZone(intZone).Controls.Add(chkCheckBox)
            AddHandler chkZoneOutputSiren(intZone).Validated, AddressOf ControlValidated

            '## Zone Output Auxilary 1

            intXOffset = intXOffset + 20

            'Check Box
            chkCheckBox = New CheckBox
            chkCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
            chkCheckBox.Location = New System.Drawing.Point(intXOffset, 2)
            chkCheckBox.Name = "chkZone" & intZone.ToString & "OutputAuxilary1"
            chkCheckBox.Size = New System.Drawing.Size(16, 16)
            chkCheckBox.TabIndex = 0
            chkCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.Standard
            chkZoneOutputAuxilary1(intZone) = chkCheckBox
            pnlZone(intZone).Controls.Add(chkCheckBox)
            AddHandler chkZoneOutputAuxilary1(intZone).Validated, AddressOf ControlValidated

            '## Zone Output Auxilary 2

            intXOffset = intXOffset + 20

            'Check Box
            chkCheckBox = New CheckBox
            chkCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
            chkCheckBox.Location = New System.Drawing.Point(intXOffset, 2)
            chkCheckBox.Name = "chkZone" & intZone.ToString & "OutputAuxilary2"
            chkCheckBox.Size = New System.Drawing.Size(16, 16)
            chkCheckBox.TabIndex = 0
            chkCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.Standard
            chkZoneOutputAuxilary2(intZone) = chkCheckBox
            pnlZone(intZone).Controls.Add(chkCheckBox)
            AddHandler chkZoneOutputAuxilary2(intZone).Validated, AddressOf ControlValidated

            '============================================
            '##  Report Section  
            '============================================

            '##  Report Label

            intXOffset = intXOffset + 30

            ' The Report label follows Auxilary 2 at 930, plus 30 gives 960. The Report to Client2
            ' box ends this group at 1100.
            lblLabel = New Label
            lblLabel.BackColor = System.Drawing.SystemColors.Control
            lblLabel.Location = New System.Drawing.Point(intXOffset, 0)
            lblLabel.Name = "lblZone" & intZone.ToString & "D"
            lblLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            lblLabel.Size = New System.Drawing.Size(50, 20)
            lblLabel.TabIndex = 0
            lblLabel.Text = LocRM.GetString("Zone") & " " & intZone.ToString
            lblLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            lblZonesD(intZone) = lblLabel
            pnlZone(intZone).Controls.Add(lblLabel)

            '## Zone Report Supervisory

            intXOffset = intXOffset + 60

            'Check Box
            chkCheckBox = New CheckBox
            chkCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
            chkCheckBox.Location = New System.Drawing.Point(intXOffset, 2)
            chkCheckBox.Name = "chkZone" & intZone.ToString & "ReportSupervisory"
            chkCheckBox.Size = New System.Drawing.Size(16, 16)
            chkCheckBox.TabIndex = 0
            chkCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.Standard
            chkZoneReportSupervisory(intZone) = chkCheckBox
            pnlZone(intZone).Controls.Add(chkCheckBox)
            AddHandler chkZoneReportSupervisory(intZone).Validated, AddressOf ControlValidated

            '## Zone Report Alarm

            intXOffset = intXOffset + 20

            'Check Box
            chkCheckBox = New CheckBox
            chkCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
            chkCheckBox.Location = New System.Drawing.Point(intXOffset, 2)
            chkCheckBox.Name = "chkZone" & intZone.ToString & "ReportAlarm"
            chkCheckBox.Size = New System.Drawing.Size(16, 16)
            chkCheckBox.TabIndex = 0
            chkCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.Standard
            chkZoneReportAlarm(intZone) = chkCheckBox
            pnlZone(intZone).Controls.Add(chkCheckBox)
            AddHandler chkZoneReportAlarm(intZone).Validated, AddressOf ControlValidated

            '## Zone Report Restore

            intXOffset = intXOffset + 20

            'Check Box
            chkCheckBox = New CheckBox
            chkCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
            chkCheckBox.Location = New System.Drawing.Point(intXOffset, 2)
            chkCheckBox.Name = "chkZone" & intZone.ToString & "ReportRestore"
            chkCheckBox.Size = New System.Drawing.Size(16, 16)
            chkCheckBox.TabIndex = 0
            chkCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.Standard
            chkZoneReportRestore(intZone) = chkCheckBox
            pnlZone(intZone).Controls.Add(chkCheckBox)
            AddHandler chkZoneReportRestore(intZone).Validated, AddressOf ControlValidated

            '## Zone Report Multiple

            intXOffset = intXOffset + 20

            'Check Box
            chkCheckBox = New CheckBox
            chkCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
            chkCheckBox.Location = New System.Drawing.Point(intXOffset, 2)
            chkCheckBox.Name = "chkZone" & intZone.ToString & "ReportMultiple"
            chkCheckBox.Size = New System.Drawing.Size(16, 16)
            chkCheckBox.TabIndex = 0
            chkCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.Standard
            chkZoneReportMultiple(intZone) = chkCheckBox
            pnlZone(intZone).Controls.Add(chkCheckBox)
            AddHandler chkZoneReportMultiple(intZone).Validated, AddressOf ControlValidated

            '## Zone Report to Client2

            intXOffset = intXOffset + 20

            'Check Box
            chkCheckBox = New CheckBox
            chkCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
            chkCheckBox.Location = New System.Drawing.Point(intXOffset, 2)
            chkCheckBox.Name = "chkZone" & intZone.ToString & "ReportToClient2"
            chkCheckBox.Size = New System.Drawing.Size(16, 16)
            chkCheckBox.TabIndex = 0
            chkCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.Standard
            chkZoneReportToClient2(intZone) = chkCheckBox
            pnlZone(intZone).Controls.Add(chkCheckBox)
            AddHandler chkZoneReportToClient2(intZone).Validated, AddressOf ControlValidated

            '============================================
            '##  Expander Section  
            '============================================

            '##  Expander Label

            intXOffset = intXOffset + 30

            ' The Expander label is at 1100 + 30 = 1130. On 8-zone panels below version 50 this
            ' label ends the row.
            lblLabel = New Label
            lblLabel.BackColor = System.Drawing.SystemColors.Control
            lblLabel.Location = New System.Drawing.Point(intXOffset, 0)
            lblLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            lblLabel.Name = "lblZone" & intZone.ToString & "E"
            lblLabel.Size = New System.Drawing.Size(50, 20)
            lblLabel.TabIndex = 0
            lblLabel.Text = LocRM.GetString("Zone") & " " & intZone.ToString
            lblLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            lblZonesE(intZone) = lblLabel
            pnlZone(intZone).Controls.Add(lblLabel)

            '## Zone No Memory Warning

            If cCustomer.Version >= 50 OrElse intNumberOfZones = 16 Then

                ' The offset advances even for zones above 8, where no NoMemoryWarning box is
                ' made, so the Follower and Latch columns stay aligned in every row at 1210 and
                ' 1230.
                intXOffset = intXOffset + 60

                'Check Box
                If intZone <= 8 Then
                    ' Only zones 1 to 8 get this box and slots 9 to 16 stay Nothing. Reading,
                    ' writing and highlighting ZoneNoMemoryWarning are limited to zone 8 and below
                    ' for the same reason.
                    chkCheckBox = New CheckBox
                    chkCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
                    chkCheckBox.Location = New System.Drawing.Point(intXOffset, 2)
                    chkCheckBox.Name = "chkZone" & intZone.ToString & "NoMemoryWarning"
                    chkCheckBox.Size = New System.Drawing.Size(16, 16)
                    chkCheckBox.TabIndex = 0
                    chkCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.Standard
                    chkZoneNoMemoryWarning(intZone) = chkCheckBox
                    pnlZone(intZone).Controls.Add(chkCheckBox)
                    AddHandler chkZoneNoMemoryWarning(intZone).Validated, AddressOf ControlValidated
                End If


                '## Zone Expander Follower

                intXOffset = intXOffset + 20

                'Check Box
                chkCheckBox = New CheckBox
                chkCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
                chkCheckBox.Location = New System.Drawing.Point(intXOffset, 2)
                chkCheckBox.Name = "chkZone" & intZone.ToString & "XpandFollower"
                chkCheckBox.Size = New System.Drawing.Size(16, 16)
                chkCheckBox.TabIndex = 0
                chkCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.Standard
                chkZoneXpandFollower(intZone) = chkCheckBox
                pnlZone(intZone).Controls.Add(chkCheckBox)
                AddHandler chkZoneXpandFollower(intZone).Validated, AddressOf ControlValidated


                '## Zone Expander Latch

                intXOffset = intXOffset + 20

                'Check Box
                chkCheckBox = New CheckBox
                chkCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
                chkCheckBox.Location = New System.Drawing.Point(intXOffset, 2)
                chkCheckBox.Name = "chkZone" & intZone.ToString & "XpandLatch"
                chkCheckBox.Size = New System.Drawing.Size(16, 16)
                chkCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.Standard
                chkCheckBox.TabIndex = 0
                chkZoneXpandLatch(intZone) = chkCheckBox
                pnlZone(intZone).Controls.Add(chkCheckBox)
                AddHandler chkZoneXpandLatch(intZone).Validated, AddressOf ControlValidated

                ' This step is taken whether or not Input Enable follows: 1230 + 20 = 1250.
                intXOffset = intXOffset + 20

                '## Zone Input Enable
                If cCustomer.Version >= 50 OrElse cCustomer.ProductModel = LorroTix.ProductModels.D16xCBus Then

                    'Check Box
                    chkCheckBox = New CheckBox
                    ' Input Enable is built under the same test as the cBus columns below. Its
                    ' header is hidden when that test fails.
                    With chkCheckBox
                        .CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
                        .Location = New System.Drawing.Point(intXOffset, 2)
                        .Name = "chkZone" & intZone.ToString & "InputEnable"
                        .Size = New System.Drawing.Size(16, 16)
                        .FlatStyle = System.Windows.Forms.FlatStyle.Standard
                        .TabIndex = 0
                    End With
                    chkZoneInputEnable(intZone) = chkCheckBox
                    pnlZone(intZone).Controls.Add(chkCheckBox)
                    AddHandler chkZoneInputEnable(intZone).Validated, AddressOf ControlValidated

                    ' Input Enable takes an extra 20 pixels, which moves label F from 1320 to 1340
                    ' when the box is present.
                    intXOffset = intXOffset + 20

                End If

                intXOffset = intXOffset + 70

                lblLabel = New Label
                lblLabel.BackColor = System.Drawing.SystemColors.Control
                lblLabel.Location = New System.Drawing.Point(intXOffset, 0)
                lblLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                lblLabel.Name = "lblZone" & intZone.ToString & "F"
                lblLabel.Size = New System.Drawing.Size(50, 20)
                lblLabel.TabIndex = 0
                lblLabel.Text = LocRM.GetString("Zone") & " " & intZone.ToString
                lblLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
                lblZonesF(intZone) = lblLabel
                pnlZone(intZone).Controls.Add(lblLabel)

                ' After label F the offset is 1400 with Input Enable or 1380 without it.
                intXOffset = intXOffset + 60
            End If

            ' The cBus columns are three 20-pixel slots after label F. Every zone advances through
            ' them so the columns stay aligned, but boxes exist only on zone 8 (single-read arm
            ' and the keyswitch pair) and zones 5 to 7 (request to exit).
            If cCustomer.Version >= 50 OrElse cCustomer.ProductModel = LorroTix.ProductModels.D16xCBus Then

                '============================================
                '##  cBus Section (and options above zone 8   
                '============================================

                If intZone = 8 Then

                    '## Zone Arm with single read and pushbutton

                    'Check Box
                    chkCheckBox = New CheckBox
                    chkCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
                    chkCheckBox.Location = New System.Drawing.Point(intXOffset, 2)
                    chkCheckBox.Name = "chkZone" & intZone.ToString & "ArmWithSingleReadAndPushbutton"
                    chkCheckBox.Size = New System.Drawing.Size(16, 16)
                    chkCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.Standard
                    chkCheckBox.TabIndex = 0
                    chkZoneArmWithSingleReadAndPushbutton(intZone) = chkCheckBox
                    pnlZone(intZone).Controls.Add(chkCheckBox)
                    ' The shared options use SharedControlValidated instead of ControlValidated.
                    ' They therefore never mark the page dirty and UpdateDatabase never writes
                    ' them; their changes are raised to other pages instead.
                    AddHandler chkZoneArmWithSingleReadAndPushbutton(intZone).Validated, AddressOf SharedControlValidated

                End If

                intXOffset = intXOffset + 20

                ' Zones 5, 6 and 7 map to the reader 1, 2 and 3 request-to-exit options in
                ' RefreshFormData, SharedControlValidated and ExternalSharedOptionChanged.
                If intZone >= 5 AndAlso intZone <= 7 Then

                    '## Zone Request To Exit Input

                    'Check Box
                    chkCheckBox = New CheckBox
                    chkCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
                    chkCheckBox.Location = New System.Drawing.Point(intXOffset, 2)
                    chkCheckBox.Name = "chkZone" & intZone.ToString & "RequestToExitInput"
                    chkCheckBox.Size = New System.Drawing.Size(16, 16)
                    chkCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.Standard
                    chkCheckBox.TabIndex = 0
                    chkZoneRequestToExitInput(intZone) = chkCheckBox
                    pnlZone(intZone).Controls.Add(chkCheckBox)
                    AddHandler chkZoneRequestToExitInput(intZone).Validated, AddressOf SharedControlValidated

                End If

                intXOffset = intXOffset + 20

                If intZone = 8 Then

                    '## Zone Keyswitch Monitor Disarm

                    'Check Box
                    chkCheckBox = New CheckBox
                    chkCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
                    chkCheckBox.Location = New System.Drawing.Point(intXOffset, 2)
                    chkCheckBox.Name = "chkZone" & intZone.ToString & "KeyswitchMonitor"
                    chkCheckBox.Size = New System.Drawing.Size(16, 16)
                    chkCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.Standard
                    chkCheckBox.TabIndex = 0
                    chkZoneKeyswitchMonitor(intZone) = chkCheckBox
                    pnlZone(intZone).Controls.Add(chkCheckBox)
                    AddHandler chkZoneKeyswitchMonitor(intZone).Validated, AddressOf SharedControlValidated

                    intXOffset = intXOffset + 20

                    '## Zone Keyswitch Arm Disarm

                    'Check Box
                    chkCheckBox = New CheckBox
                    chkCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
                    chkCheckBox.Location = New System.Drawing.Point(intXOffset, 2)
                    chkCheckBox.Name = "chkZone" & intZone.ToString & "KeyswitchArm"
                    chkCheckBox.Size = New System.Drawing.Size(16, 16)
                    chkCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.Standard
                    chkCheckBox.TabIndex = 0
                    chkZoneKeyswitchArm(intZone) = chkCheckBox
                    pnlZone(intZone).Controls.Add(chkCheckBox)
                    AddHandler chkZoneKeyswitchArm(intZone).Validated, AddressOf SharedControlValidated

                    ' Only zone 8 gets the two keyswitch slots, so its row is 40 pixels wider:
                    ' with Input Enable, zone 8 ends at 1480 and the other zones at 1440.
                    intXOffset = intXOffset + 20

                End If
            ElseIf intNumberOfZones = 8 Then
                ' Reached only on an 8-zone panel below version 50 that is not D16xCBus, where the
                ' row ends at the Expander label: 1130 + 50 + 20 = 1200. A 16-zone panel that
                ' skips the cBus section keeps 1380 from label F.
                intXOffset = lblZonesE(intZone).Left + lblZonesE(intZone).Width + 20
            End If

            ' The panel width becomes the final offset, replacing the 1670 set at creation.
            pnlZone(intZone).Width = intXOffset
            pnlZone(intZone).ResumeLayout(False)
        Next intZone


        'Hide unsupported options on 8 zone panels

        If cCustomer.Version < 50 AndAlso intNumberOfZones = 8 Then
            ' These expander headers and divider lines are hidden under the exact negation of the
            ' test that builds those columns, so header and rows stay consistent.
            lblZoneNoMemoryWaning.Visible = False
            lblZoneXpandFollower.Visible = False
            lblZoneXpandLatch.Visible = False

            lblLineNoMemoryWarning.Visible = False
            lblLineExpanderZoneFollower.Visible = False
            lblLineExpanderZoneLatch.Visible = False

        End If

        'Hide cBus options
        If cCustomer.Version < 50 AndAlso cCustomer.ProductModel <> LorroTix.ProductModels.D16xCBus Then
            ' This is the negation of the test that builds the cBus and Input Enable boxes, so
            ' every header hidden here belongs to a column that was not created.
            lblZoneArmWithSingleReadAndPushbutton.Visible = False
            lblZoneRequestToExitInput.Visible = False
            lblZoneKeyswitchMonitorDisarm.Visible = False
            lblZoneKeyswitchArmDisarm.Visible = False

            lblLineZoneArmWithSingleReadAndPushbutton.Visible = False
            lblLineZoneRequestToExitInput.Visible = False
            lblLineZoneKeyswitchMonitorDisarm.Visible = False
            lblLineZoneKeyswitchArmDisarm.Visible = False

            'Hide input enable
            lblZoneInputEnable.Visible = False
            lblLineZoneInputEnable.Visible = False

            ' With the cBus and Input Enable headers hidden, the header buffer is set to a fixed
            ' width.
            pnlHeaderBuffer.Width = 1190
        End If

        pnlContent.ResumeLayout(False)

    End Sub

    ''' <summary>
    ''' Builds the page only once, but sets the header text and runs CheckChanges on every Load. The
    ''' order matters: CreatePageControls sets intNumberOfZones, which the ReDim uses, and the
    ''' combos must be filled before RefreshFormData selects items in them.
    ''' </summary>
    Private Sub pageD8_D16Zones_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim intVersion As Integer

        If Not blnFormDataLoaded Then
            blnFormDataLoaded = True
            CreatePageControls()
            ' Sized here because intNumberOfZones is only known after CreatePageControls.
            ReDim strZoneIdCode(intNumberOfZones)
            FillComboBoxes()
            RefreshFormData()
        End If

        intVersion = cCustomer.Version

        Me.SuspendLayout()

        ' For models other than D16xCBus, version 60 or above shows the HomeMode caption and lower
        ' versions show Monitor; D16xCBus always shows Monitor. For example, D8Version4 at version
        ' 60 shows HomeMode.
        If cCustomer.ProductModel <> LorroTix.ProductModels.D16xCBus Then
            If intVersion >= 60 Then
                lblZoneOperateMonitor.Text = My.Resources.pageD8_D16Zones2Text.P51EHomeMode
            Else
                lblZoneOperateMonitor.Text = My.Resources.pageD8_D16Zones2Text.P51EMonitor
            End If
        Else
            lblZoneOperateMonitor.Text = My.Resources.pageD8_D16Zones2Text.P51EMonitor
        End If

        Me.ResumeLayout()

        ' CheckChanges only ever sets colours; nothing in this class restores a default colour.
        CheckChanges()

    End Sub

    ''' <summary>
    ''' Builds three item lists once and adds the same item objects to every zone's combos. Each
    ''' item pairs a localised caption with the number stored in the database.
    ''' </summary>
    Private Sub FillComboBoxes()
        Dim intZone As Integer
        ' The sizes are upper bounds, so these arrays hold 3, 4 and 9 items.
        Dim strItems(2) As Object
        Dim strItems2(3) As Object
        Dim strItems3(8) As Object

        'Zone Type
        strItems(0) = New ListItemNumeric(LocRM.GetString("WiredZone"), 0)
        strItems(1) = New ListItemNumeric(LocRM.GetString("RadioPIR"), 1)
        strItems(2) = New ListItemNumeric(LocRM.GetString("RadioReedSwitch"), 2)

        'Zone Entry delay Type
        strItems2(0) = New ListItemNumeric(LocRM.GetString("Instant"), 0)
        ' The stored numbers do not follow the list order: EntryDelay2 saves 3 and Handover saves
        ' 2. UpdateDatabase saves the selected item's Value, so captions can be reordered as long
        ' as the numbers stay.
        strItems2(1) = New ListItemNumeric(LocRM.GetString("EntryDelay1"), 1)
        strItems2(2) = New ListItemNumeric(LocRM.GetString("EntryDelay2"), 3)
        strItems2(3) = New ListItemNumeric(LocRM.GetString("Handover"), 2)

        'Vibration Sensitivity
        If cCustomer.Version < 50 AndAlso cCustomer.ProductModel <> LorroTix.ProductModels.D16xCBus Then
            ' The two vibration lists reuse the values 0 to 8 with different captions. For
            ' example, 7 is "Lower" here but "Normal1second" in the other list, so a stored value
            ' is shown according to the current version and model.
            strItems3(0) = New ListItemNumeric(LocRM.GetString("Normal"), 0)
            strItems3(1) = New ListItemNumeric(LocRM.GetString("Highest"), 1)
            strItems3(2) = New ListItemNumeric(LocRM.GetString("Higher"), 2)
            strItems3(3) = New ListItemNumeric(LocRM.GetString("High"), 3)
            strItems3(4) = New ListItemNumeric(LocRM.GetString("MediumHigh"), 4)
            strItems3(5) = New ListItemNumeric(LocRM.GetString("MediumLow"), 5)
            strItems3(6) = New ListItemNumeric(LocRM.GetString("Low"), 6)
            strItems3(7) = New ListItemNumeric(LocRM.GetString("Lower"), 7)
            strItems3(8) = New ListItemNumeric(LocRM.GetString("Lowest"), 8)
        Else
            ' In this list the display order differs from the values: Normal1second is 7 and
            ' Normal3second is 8, although they are listed second and third.
            strItems3(0) = New ListItemNumeric(LocRM.GetString("Normal200mS"), 0)
            strItems3(1) = New ListItemNumeric(LocRM.GetString("Normal1second"), 7)
            strItems3(2) = New ListItemNumeric(LocRM.GetString("Normal3second"), 8)
            strItems3(3) = New ListItemNumeric(LocRM.GetString("Vibration1Highest"), 1)
            strItems3(4) = New ListItemNumeric(LocRM.GetString("Vibration2High"), 2)
            strItems3(5) = New ListItemNumeric(LocRM.GetString("Vibration3MediumHigh"), 3)
            strItems3(6) = New ListItemNumeric(LocRM.GetString("Vibration4MediumLow"), 4)
            strItems3(7) = New ListItemNumeric(LocRM.GetString("Vibration5Low"), 5)
            strItems3(8) = New ListItemNumeric(LocRM.GetString("Vibration6Lowest"), 6)
        End If

        'Populate
        For intZone = 1 To intNumberOfZones
            ' The combos start with no selection; RefreshFormData selects an item from the stored
            ' values.
            cboZoneType(intZone).Items.AddRange(strItems)
            cboZoneEntryDelayType(intZone).Items.AddRange(strItems2)
            cboZoneVibrationSensitivityValue(intZone).Items.AddRange(strItems3)

        Next intZone

    End Sub

    ''' <summary>
    ''' Handler for every per-zone control except the shared cBus boxes. It only records that
    ''' something may have changed, and SaveFormData reads that flag.
    ''' </summary>
    Private Sub ControlValidated(sender As Object, e As EventArgs)
        blnDataChanged = True
    End Sub

    ''' <summary>
    ''' Keeps 24-hour operation exclusive of the other four Operate options within one zone, and
    ''' acts only when a box becomes checked. Checking 24 Hours in zone 4 clears Area 1, Area 2,
    ''' Monitor and Day for zone 4; checking any of those clears 24 Hours; unchecking does nothing.
    ''' blnCheckRules stays False until the first RefreshFormData finishes, so the initial load
    ''' never triggers the rule.
    ''' </summary>
    Sub CheckRules(ByVal sender As Object, ByVal e As EventArgs)
        Dim intZone As Integer

        If blnCheckRules Then
            'Enforce rules between options on this page
            chkCheckBox = CType(sender, CheckBox)
            ' The zone number comes from the Tag set at creation. The box's Name is compared with
            ' the generated name to tell the 24 Hours box from the other four.
            intZone = CInt(chkCheckBox.Tag)

            If chkCheckBox.Checked Then
                blnCheckRules = False 'Do not trigger check rules when changing values internally
                If chkCheckBox.Name = "chkZone" & intZone.ToString & "Operate24Hours" Then
                    chkZoneOperateArea1(intZone).Checked = False
                    chkZoneOperateArea2(intZone).Checked = False
                    chkZoneOperateMonitor(intZone).Checked = False
                    chkZoneOperateDay(intZone).Checked = False
                Else
                    chkZoneOperate24Hours(intZone).Checked = False
                End If
                blnCheckRules = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Loads each zone's row for the current customer. For version 50 and above, or D16xCBus, it
    ''' also loads the shared keyswitch options from tblD8_D16 and the access options from
    ''' tblD8_D16AccessControl. It is Public so it can be called again, but it does nothing until
    ''' the controls exist. If a query fails, a database error box appears and no control is updated
    ''' from that query; one DataTable is refilled for all three queries.
    ''' </summary>
    Public Sub RefreshFormData()
        Dim strSQL As String
        Dim strSQL2 As String
        Dim dt As New DataTable

        Dim intZone As Integer
        Dim intZoneType As Integer
        Dim CustomerID As String

        'Check that form is loaded
        If Not blnFormDataLoaded Then Exit Sub  'Control data will not have been created yet

        CustomerID = cCustomer.CustomerID.ToString
        strSQL = "SELECT * from tblD8_D16Zones WHERE CustomerID = " & CustomerID

        If clsDatabase.FillDataTable(dt, strSQL) Then

            ' One Try covers the whole zone loop. The first failing zone, such as one with no
            ' matching row for the (0) index or a value CInt or CBool cannot convert, ends the
            ' loop with a message, and later zones keep their previous values.
            Try
                For intZone = 1 To intNumberOfZones
                    ' Select returns every row with this zone number, but only the first is used,
                    ' so duplicate rows for a zone are ignored.
                    With dt.Select("ZoneNumber = " & intZone.ToString)(0)
                        strZoneIdCode(intZone) = CStr(.Item("ZoneIdCode"))
                        intZoneType = CInt(.Item("ZoneType"))

                        ' An ID code of "FFFF", in all upper or all lower case, marks a zone with
                        ' no detector. The type is forced to 0 and the type combo is disabled.
                        ' UpdateDatabase writes 'FFFF' whenever type 0 is saved, so saving a zone
                        ' as type 0 disables its combo on the next load, and nothing in this class
                        ' enables it again.
                        If strZoneIdCode(intZone) = "FFFF" OrElse strZoneIdCode(intZone) = "ffff" Then
                            'No Detector Exists 
                            intZoneType = 0
                            cboZoneType(intZone).Enabled = False
                        End If

                        ' FindComboItem receives the stored numbers, which are item Values, not
                        ' list positions.
                        FindComboItem(cboZoneType(intZone), intZoneType)
                        FindComboItem(cboZoneEntryDelayType(intZone), CInt(.Item("ZoneEntryDelayType")))
                        FindComboItem(cboZoneVibrationSensitivityValue(intZone), CInt(.Item("ZoneVibrationSensitivityValue")))

                        ' Setting Checked from code does not raise Validated, so loading never
                        ' marks the page dirty.
                        chkZoneTwoTrigger(intZone).Checked = CBool(.Item("ZoneTwoTrigger"))
                        chkZoneLockout(intZone).Checked = CBool(.Item("ZoneLockout"))
                        ' On any refresh after the first, blnCheckRules is already True, so each
                        ' Operate box change runs CheckRules. A stored combination that breaks the
                        ' 24-hour rule can therefore be altered while it loads.
                        chkZoneOperateArea1(intZone).Checked = CBool(.Item("ZoneOperateArea1"))
                        chkZoneOperateArea2(intZone).Checked = CBool(.Item("ZoneOperateArea2"))
                        chkZoneOperateMonitor(intZone).Checked = CBool(.Item("ZoneOperateMonitor"))
                        chkZoneOperate24Hours(intZone).Checked = CBool(.Item("ZoneOperate24Hours"))
                        chkZoneOperateDay(intZone).Checked = CBool(.Item("ZoneOperateDay"))
                        chkZoneOutputReset(intZone).Checked = CBool(.Item("ZoneOutputReset"))
                        chkZoneOutputStrobe(intZone).Checked = CBool(.Item("ZoneOutputStrobe"))
                        chkZoneOutputSonalert(intZone).Checked = CBool(.Item("ZoneOutputSonalert"))
                        chkZoneOutputSiren(intZone).Checked = CBool(.Item("ZoneOutputSiren"))
                        chkZoneOutputAuxilary1(intZone).Checked = CBool(.Item("ZoneOutputAuxilary1"))
                        chkZoneOutputAuxilary2(intZone).Checked = CBool(.Item("ZoneOutputAuxilary2"))
                        chkZoneReportSupervisory(intZone).Checked = CBool(.Item("ZoneReportSupervisory"))
                        chkZoneReportAlarm(intZone).Checked = CBool(.Item("ZoneReportAlarm"))
                        chkZoneReportRestore(intZone).Checked = CBool(.Item("ZoneReportRestore"))
                        chkZoneReportMultiple(intZone).Checked = CBool(.Item("ZoneReportMultiple"))
                        chkZoneReportToClient2(intZone).Checked = CBool(.Item("ZoneReportToClient2"))

                        'Check if V5.0 options are visible before showing values in case version has been changed and data not saved
                        If cCustomer.Version >= 50 OrElse intNumberOfZones = 16 Then

                            ' These reads use the same tests as creation, so only built controls
                            ' are touched. When a test fails, the stored column is not read and
                            ' the box keeps its current state.
                            If intZone <= 8 Then
                                chkZoneNoMemoryWarning(intZone).Checked = CBool(.Item("ZoneNoMemoryWarning"))
                            End If
                            chkZoneXpandFollower(intZone).Checked = CBool(.Item("ZoneXpandFollower"))
                            chkZoneXpandLatch(intZone).Checked = CBool(.Item("ZoneXpandLatch"))

                            If cCustomer.Version >= 50 OrElse cCustomer.ProductModel = LorroTix.ProductModels.D16xCBus Then
                                chkZoneInputEnable(intZone).Checked = CBool(.Item("ZoneInputEnable"))
                            End If

                        End If
                    End With
                Next intZone
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
            End Try

        Else
            MessageBox.Show("Error Loading Data", "Database Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If


        'If a cBus panel than also load keyswitch arm/discom options
        If cCustomer.Version >= 50 OrElse cCustomer.ProductModel = LorroTix.ProductModels.D16xCBus Then

            ' The shared options come from single-row tables: only Rows(0) is used, and an empty
            ' result throws inside the Try and shows the general error.
            strSQL2 = "SELECT * from tblD8_D16 WHERE CustomerID = " & CustomerID

            If clsDatabase.FillDataTable(dt, strSQL2) Then

                Try
                    With dt.Rows(0)
                        chkZoneKeyswitchMonitor(8).Checked = CBool(.Item("AlarmKeyswitchMonitorDisarm"))
                        chkZoneKeyswitchArm(8).Checked = CBool(.Item("AlarmKeyswitchArmDisarm"))

                    End With

                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
                End Try

            Else
                MessageBox.Show("Error Loading Data", "Database Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            ' strSQL is reused for the access-control query, and dt is refilled again.
            strSQL = "SELECT * from tblD8_D16AccessControl WHERE CustomerID = " & CustomerID

            If clsDatabase.FillDataTable(dt, strSQL) Then

                Try
                    With dt.Rows(0)
                        chkZoneArmWithSingleReadAndPushbutton(8).Checked = CBool(.Item("AccessArmSingleReadPushbutton"))
                        ' Readers 1, 2 and 3 are shown on zones 5, 6 and 7.
                        chkZoneRequestToExitInput(5).Checked = CBool(.Item("AccessReader1RequestToExit"))
                        chkZoneRequestToExitInput(6).Checked = CBool(.Item("AccessReader2RequestToExit"))
                        chkZoneRequestToExitInput(7).Checked = CBool(.Item("AccessReader3RequestToExit"))

                    End With

                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
                End Try

            Else
                MessageBox.Show("Error Loading Data", "Database Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        End If

        'Allow checking of rules
        blnCheckRules = True

    End Sub

    ''' <summary>
    ''' Builds one UPDATE per zone for tblD8_D16Zones and submits them together. Only per-zone
    ''' columns are written, so the keyswitch and access options never reach the database from here.
    ''' Every combo must have a selected item, because SelectedItem is cast and its Value read
    ''' directly.
    ''' </summary>
    Private Sub UpdateDatabase()
        Dim intZone As Integer
        Dim intZoneType As Integer
        Dim strSQL As String
        Dim strSQLStatements As New List(Of String)

        'Zones
        For intZone = 1 To intNumberOfZones
            ' Every SET fragment ends with ", " and ZoneReportToClient2 comes last without one, so
            ' optional columns can be added in between without leaving a trailing comma. For
            ' customer 42, zone 2 ends as "... ZoneReportToClient2 = False WHERE CustomerID = 42
            ' AND ZoneNumber = 2".
            strSQL = "UPDATE tblD8_D16Zones SET "

            'Zone Type - If an expander then set zone type to wired
            intZoneType = CType(cboZoneType(intZone).SelectedItem, ListItemNumeric).Value
            ' Type 0 also resets ZoneIdCode to 'FFFF', which RefreshFormData reads as no detector,
            ' disabling the type combo.
            strSQL = strSQL & "ZoneType = " & intZoneType.ToString & ", "

            'For expanders -  set zone ID Code also
            If intZoneType = 0 Then strSQL = strSQL & "ZoneIdCode = 'FFFF', "

            strSQL = strSQL & "ZoneEntryDelayType = " & CType(cboZoneEntryDelayType(intZone).SelectedItem, ListItemNumeric).Value.ToString & ", "
            strSQL = strSQL & "ZoneVibrationSensitivityValue = " & CType(cboZoneVibrationSensitivityValue(intZone).SelectedItem, ListItemNumeric).Value.ToString & ", "
            ' Boolean.ToString gives the text True or False, which goes into the SQL unquoted.
            strSQL = strSQL & "ZoneTwoTrigger = " & chkZoneTwoTrigger(intZone).Checked.ToString & ", "
            strSQL = strSQL & "ZoneLockout = " & chkZoneLockout(intZone).Checked.ToString & ", "
            strSQL = strSQL & "ZoneOperateArea1 = " & chkZoneOperateArea1(intZone).Checked.ToString & ", "
            strSQL = strSQL & "ZoneOperateArea2 = " & chkZoneOperateArea2(intZone).Checked.ToString & ", "
            strSQL = strSQL & "ZoneOperateMonitor = " & chkZoneOperateMonitor(intZone).Checked.ToString & ", "
            strSQL = strSQL & "ZoneOperate24Hours = " & chkZoneOperate24Hours(intZone).Checked.ToString & ", "
            strSQL = strSQL & "ZoneOperateDay = " & chkZoneOperateDay(intZone).Checked.ToString & ", "
            strSQL = strSQL & "ZoneOutputReset = " & chkZoneOutputReset(intZone).Checked.ToString & ", "
            strSQL = strSQL & "ZoneOutputStrobe = " & chkZoneOutputStrobe(intZone).Checked.ToString & ", "
            strSQL = strSQL & "ZoneOutputSonalert = " & chkZoneOutputSonalert(intZone).Checked.ToString & ", "
            strSQL = strSQL & "ZoneOutputSiren = " & chkZoneOutputSiren(intZone).Checked.ToString & ", "
            strSQL = strSQL & "ZoneOutputAuxilary1 = " & chkZoneOutputAuxilary1(intZone).Checked.ToString & ", "
            strSQL = strSQL & "ZoneOutputAuxilary2 = " & chkZoneOutputAuxilary2(intZone).Checked.ToString & ", "
            strSQL = strSQL & "ZoneReportSupervisory = " & chkZoneReportSupervisory(intZone).Checked.ToString & ", "
            strSQL = strSQL & "ZoneReportAlarm = " & chkZoneReportAlarm(intZone).Checked.ToString & ", "
            strSQL = strSQL & "ZoneReportRestore = " & chkZoneReportRestore(intZone).Checked.ToString & ", "
            strSQL = strSQL & "ZoneReportMultiple = " & chkZoneReportMultiple(intZone).Checked.ToString & ", "

            'Only save if version number is greater than V5.0, this ensures old data is not written if version is changed without saving
            If cCustomer.Version >= 50 OrElse intNumberOfZones = 16 Then

                ' Uses the same tests as creation and loading, so a version or model change
                ' without reloading does not write columns whose controls were never built. Zones
                ' 9 to 16 never write ZoneNoMemoryWarning.
                If intZone <= 8 Then
                    strSQL = strSQL & "ZoneNoMemoryWarning = " & chkZoneNoMemoryWarning(intZone).Checked.ToString & ", "
                End If
                strSQL = strSQL & "ZoneXpandFollower = " & chkZoneXpandFollower(intZone).Checked.ToString & ", "
                strSQL = strSQL & "ZoneXpandLatch = " & chkZoneXpandLatch(intZone).Checked.ToString & ", "

                If cCustomer.Version >= 50 OrElse cCustomer.ProductModel = LorroTix.ProductModels.D16xCBus Then
                    strSQL = strSQL & "ZoneInputEnable = " & chkZoneInputEnable(intZone).Checked.ToString & ", "
                End If

            End If

            strSQL = strSQL & "ZoneReportToClient2 = " & chkZoneReportToClient2(intZone).Checked.ToString
            ' Each statement is limited to one customer and one zone number, and a zone with no
            ' row matches nothing.
            strSQL = strSQL & " WHERE CustomerID = " & cCustomer.CustomerID.ToString & " AND ZoneNumber = " & intZone.ToString

            strSQLStatements.Add(strSQL)
        Next intZone

        ' All statements go in one call, and any failure reported by ExecuteSQLStatements shows a
        ' single "Update Failed." box that does not name a zone.
        If Not clsDatabase.ExecuteSQLStatements(strSQLStatements) Then
            MsgBox("Update Failed.", MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton1, "Update")
        End If


    End Sub

    ''' <summary>
    ''' Colours controls whose option indices are set in CheckData.OptionsChanged. Each per-zone
    ''' option takes 16 consecutive indices from a fixed base, indexed as base + zone - 1: zone 3's
    ''' type is 1624 + 3 - 1 = 1626, and zone 16's Operate Day is 1344 + 15 = 1359. Combos turn
    ''' LightCoral and check boxes Red. The array must reach the highest index used, 1639 for zone
    ''' type on a 16-zone panel.
    ''' </summary>
    Private Sub CheckChanges()
        'Get a list of which options have been changed (CheckData.OptionsChanged()) and highlight which these options on this page
        Dim intZone As Integer
        Dim blnOptionsChanged() As Boolean

        blnOptionsChanged = CheckData.OptionsChanged

        For intZone = 1 To intNumberOfZones
            If blnOptionsChanged(1624 + intZone - 1) Then cboZoneType(intZone).BackColor = Color.LightCoral
            If blnOptionsChanged(1216 + intZone - 1) Then cboZoneVibrationSensitivityValue(intZone).BackColor = Color.LightCoral
            If blnOptionsChanged(1248 + intZone - 1) Then cboZoneEntryDelayType(intZone).BackColor = Color.LightCoral
            If blnOptionsChanged(1232 + intZone - 1) Then chkZoneTwoTrigger(intZone).BackColor = Color.Red
            If blnOptionsChanged(1264 + intZone - 1) Then chkZoneLockout(intZone).BackColor = Color.Red
            If blnOptionsChanged(1280 + intZone - 1) Then chkZoneOperateArea1(intZone).BackColor = Color.Red
            If blnOptionsChanged(1296 + intZone - 1) Then chkZoneOperateArea2(intZone).BackColor = Color.Red
            If blnOptionsChanged(1312 + intZone - 1) Then chkZoneOperateMonitor(intZone).BackColor = Color.Red
            If blnOptionsChanged(1328 + intZone - 1) Then chkZoneOperate24Hours(intZone).BackColor = Color.Red
            If blnOptionsChanged(1344 + intZone - 1) Then chkZoneOperateDay(intZone).BackColor = Color.Red
            If blnOptionsChanged(1360 + intZone - 1) Then chkZoneOutputReset(intZone).BackColor = Color.Red
            If blnOptionsChanged(1376 + intZone - 1) Then chkZoneOutputStrobe(intZone).BackColor = Color.Red
            If blnOptionsChanged(1392 + intZone - 1) Then chkZoneOutputSonalert(intZone).BackColor = Color.Red
            If blnOptionsChanged(1408 + intZone - 1) Then chkZoneOutputSiren(intZone).BackColor = Color.Red
            If blnOptionsChanged(1424 + intZone - 1) Then chkZoneOutputAuxilary1(intZone).BackColor = Color.Red
            If blnOptionsChanged(1440 + intZone - 1) Then chkZoneOutputAuxilary2(intZone).BackColor = Color.Red
            If blnOptionsChanged(1520 + intZone - 1) Then chkZoneReportSupervisory(intZone).BackColor = Color.Red
            If blnOptionsChanged(1456 + intZone - 1) Then chkZoneReportAlarm(intZone).BackColor = Color.Red
            If blnOptionsChanged(1472 + intZone - 1) Then chkZoneReportRestore(intZone).BackColor = Color.Red
            If blnOptionsChanged(1488 + intZone - 1) Then chkZoneReportMultiple(intZone).BackColor = Color.Red
            If blnOptionsChanged(1504 + intZone - 1) Then chkZoneReportToClient2(intZone).BackColor = Color.Red

            ' Uses the same tests as creation, so Nothing slots are never touched. NoMemoryWarning
            ' is checked only for zones 1 to 8, indices 1616 to 1623.
            If cCustomer.Version >= 50 OrElse intNumberOfZones = 16 Then
                If blnOptionsChanged(1568 + intZone - 1) Then chkZoneXpandFollower(intZone).BackColor = Color.Red
                If blnOptionsChanged(1584 + intZone - 1) Then chkZoneXpandLatch(intZone).BackColor = Color.Red

                If intZone <= 8 Then
                    If blnOptionsChanged(1616 + intZone - 1) Then chkZoneNoMemoryWarning(intZone).BackColor = Color.Red
                End If
            End If

            If cCustomer.Version >= 50 OrElse cCustomer.ProductModel = LorroTix.ProductModels.D16xCBus Then
                If blnOptionsChanged(1600 + intZone - 1) Then chkZoneInputEnable(intZone).BackColor = Color.Red
            End If

        Next intZone

        'Zone 8 cBus options
        If cCustomer.Version >= 50 OrElse cCustomer.ProductModel = LorroTix.ProductModels.D16xCBus Then
            ' The zone 5 to 8 cBus options use single fixed indices rather than per-zone blocks.
            ' InputEnable on zone 8 can be coloured from either index 1607 or index 2.
            If blnOptionsChanged(64) Then chkZoneKeyswitchMonitor(8).BackColor = Color.Red
            If blnOptionsChanged(65) Then chkZoneKeyswitchArm(8).BackColor = Color.Red

            If blnOptionsChanged(2) Then chkZoneInputEnable(8).BackColor = Color.Red

            If blnOptionsChanged(54) Then chkZoneRequestToExitInput(5).BackColor = Color.Red
            If blnOptionsChanged(55) Then chkZoneRequestToExitInput(6).BackColor = Color.Red
            If blnOptionsChanged(56) Then chkZoneRequestToExitInput(7).BackColor = Color.Red

        End If

    End Sub

    ''' <summary>
    ''' Me.Validate first validates the focused control, so its Validated handler can set
    ''' blnDataChanged before the test; otherwise an edit in the control still holding focus would
    ''' not count. The flag is cleared whether or not the update succeeds.
    ''' </summary>
    Friend Sub SaveFormData()
        Me.Validate()
        If blnDataChanged Then
            UpdateDatabase()
        End If
        blnDataChanged = False
    End Sub

    ''' <summary>
    ''' Passes a change in one of the six shared check boxes to listeners through
    ''' SharedOptionChanged, matching each box by reference to its ProductOption; other senders are
    ''' ignored. It runs on validation, so the event is raised even when the value did not change.
    ''' </summary>
    Private Sub SharedControlValidated(sender As Object, e As EventArgs)
        'Raised a option events to update the form if changed here

        If ReferenceEquals(sender, chkZoneKeyswitchMonitor(8)) Then
            RaiseEvent SharedOptionChanged(clsD8_D16.ProductOption.AlarmKeyswitchMonitorDisarm, chkZoneKeyswitchMonitor(8).Checked)
        ElseIf ReferenceEquals(sender, chkZoneKeyswitchArm(8)) Then
            RaiseEvent SharedOptionChanged(clsD8_D16.ProductOption.AlarmKeyswitchArmDisarm, chkZoneKeyswitchArm(8).Checked)
        ElseIf ReferenceEquals(sender, chkZoneArmWithSingleReadAndPushbutton(8)) Then
            RaiseEvent SharedOptionChanged(clsD8_D16.ProductOption.AccessArmSingleReadPushbutton, chkZoneArmWithSingleReadAndPushbutton(8).Checked)
        ElseIf ReferenceEquals(sender, chkZoneRequestToExitInput(5)) Then
            RaiseEvent SharedOptionChanged(clsD8_D16.ProductOption.AccessReader1RequestToExit, chkZoneRequestToExitInput(5).Checked)
        ElseIf ReferenceEquals(sender, chkZoneRequestToExitInput(6)) Then
            RaiseEvent SharedOptionChanged(clsD8_D16.ProductOption.AccessReader2RequestToExit, chkZoneRequestToExitInput(6).Checked)
        ElseIf ReferenceEquals(sender, chkZoneRequestToExitInput(7)) Then
            RaiseEvent SharedOptionChanged(clsD8_D16.ProductOption.AccessReader3RequestToExit, chkZoneRequestToExitInput(7).Checked)
        End If
    End Sub

    ''' <summary>
    ''' Used to update shared options when changed in another page
    ''' </summary>
    ''' <param name="ChangedOption"></param>
    ''' <param name="OptionValue"></param>
    ''' <remarks></remarks>
    Friend Sub ExternalSharedOptionChanged(ChangedOption As clsD8_D16.ProductOption, OptionValue As Object)

        ' Exits unless the cBus controls were built, using the same test as creation, because
        ' every case below writes to them.
        If Not (cCustomer.Version >= 50 OrElse cCustomer.ProductModel = LorroTix.ProductModels.D16xCBus) Then Exit Sub

        'Load form if not yet loaded
        If Not blnFormDataLoaded Then
            ' Same build order as the Load handler, so an update from another page can reach this
            ' page before it has been shown.
            blnFormDataLoaded = True
            CreatePageControls()
            ReDim strZoneIdCode(intNumberOfZones)
            FillComboBoxes()
            RefreshFormData()
        End If

        ' Options not listed here are ignored.
        Select Case ChangedOption
            Case clsD8_D16.ProductOption.AlarmKeyswitchMonitorDisarm

                ' Setting Checked from code does not raise Validated, so SharedOptionChanged is
                ' not raised back and the change does not bounce between pages; blnDataChanged is
                ' not set either.
                chkZoneKeyswitchMonitor(8).Checked = CBool(OptionValue)

            Case clsD8_D16.ProductOption.AlarmKeyswitchArmDisarm

                chkZoneKeyswitchArm(8).Checked = CBool(OptionValue)

            Case clsD8_D16.ProductOption.AccessArmSingleReadPushbutton

                chkZoneArmWithSingleReadAndPushbutton(8).Checked = CBool(OptionValue)

            Case clsD8_D16.ProductOption.AccessReader1RequestToExit

                chkZoneRequestToExitInput(5).Checked = CBool(OptionValue)

            Case clsD8_D16.ProductOption.AccessReader2RequestToExit

                chkZoneRequestToExitInput(6).Checked = CBool(OptionValue)

            Case clsD8_D16.ProductOption.AccessReader3RequestToExit

                chkZoneRequestToExitInput(7).Checked = CBool(OptionValue)


        End Select

    End Sub

End Class
